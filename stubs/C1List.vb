' Stand-in for the third-party list control C1.Win.C1List.C1List, which no registry here serves.
' It is a Windows Forms ListView in details view with only the members that Form1 uses: rows added
' as separated text in AddItem mode, column captions, the current row's cells, look-ups, selection
' and sorting by a clicked column caption. The designer's other settings are kept and unused.

Namespace Global.C1.Win.C1List

    Public Enum DataModeEnum
        AddItem
    End Enum

    Public Enum MatchColEnum
        Current
    End Enum

    Public Enum MatchCompareEnum
        Equal
    End Enum

    Public Enum MatchEntryEnum
        None
    End Enum

    Public Enum LineStyleEnum
        None
    End Enum

    Public Class C1List
        Inherits ListView
        Implements System.ComponentModel.ISupportInitialize

        Public Property AddItemCols As Integer
        Public Property AddItemSeparator As Char
        Public Property AllowColSelect As Boolean
        Public Property AllowSort As Boolean
        Public Property AlternatingRows As Boolean
        Public Property Caption As String
        Public Property CaptionHeight As Integer
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property DataMode As DataModeEnum
        Public Property DeadAreaBackColor As Color
        Public Property ExtendRightColumn As Boolean
        Public ReadOnly Property Images As New List(Of Image)
        Public Property ItemHeight As Integer
        Public Property MatchCol As MatchColEnum
        Public Property MatchCompare As MatchCompareEnum
        Public Property MatchEntry As MatchEntryEnum
        Public Property MatchEntryTimeout As Long
        Public ReadOnly Property RowDivider As New RowLine
        Public Property RowSubDividerColor As Color
        Public Property ScrollTips As Boolean
        Public Property SpringMode As Boolean
        Public Property PropBag As String

        ''' <summary>The row whose cells Columns(i).Text reads and writes.</summary>
        Public Property Row As Integer

        Public Sub New()
            View = View.Details
            FullRowSelect = True
            MultiSelect = False
            HideSelection = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Adds a row, split into cells at AddItemSeparator; columns are added as needed.</summary>
        Public Sub AddItem(ByVal text As String)
            Dim cells() As String = text.Split(AddItemSeparator)
            While MyBase.Columns.Count < cells.Length
                MyBase.Columns.Add("")
            End While
            Items.Add(New ListViewItem(cells))
        End Sub

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Sub ClearItems()
            Items.Clear()
        End Sub

        ''' <summary>Drops the column layout; the next AddItem builds it again.</summary>
        Public Sub ClearFields()
            MyBase.Columns.Clear()
        End Sub

        Public Shadows ReadOnly Property Columns(ByVal index As Integer) As Column
            Get
                Return New Column(Me, MyBase.Columns(index))
            End Get
        End Property

        Public ReadOnly Property Splits(ByVal row As Integer, ByVal col As Integer) As Split
            Get
                Return New Split(Me)
            End Get
        End Property

        Public WriteOnly Property ColumnWidth As Integer
            Set(ByVal value As Integer)
                For Each header As ColumnHeader In MyBase.Columns
                    header.Width = value
                Next
            End Set
        End Property

        ''' <summary>The first row from startRow whose cell in column col equals text, else -1.</summary>
        Public Function FindString(ByVal text As String, ByVal startRow As Integer, ByVal col As Integer) As Integer
            For index As Integer = startRow To Items.Count - 1
                If GetDisplayText(index, col) = text Then Return index
            Next
            Return -1
        End Function

        Public Function GetDisplayText(ByVal row As Integer, ByVal col As Integer) As String
            Return Items(row).SubItems(col).Text
        End Function

        Public Property SelectedIndex As Integer
            Get
                If SelectedIndices.Count = 0 Then Return -1
                Return SelectedIndices(0)
            End Get
            Set(ByVal value As Integer)
                ClearSelected()
                If value > -1 Then SetSelected(value, True)
            End Set
        End Property

        Public Sub ClearSelected()
            SelectedItems.Clear()
        End Sub

        Public Sub SetSelected(ByVal index As Integer, ByVal value As Boolean)
            Items(index).Selected = value
        End Sub

        ''' <summary>The row under the point, or -1 where there is none.</summary>
        Public Function IndexFromPoint(ByVal p As Point) As Integer
            Dim item As ListViewItem = GetItemAt(p.X, p.Y)
            If item Is Nothing Then Return -1
            Return item.Index
        End Function

        ' With AllowSort, a click on a column caption sorts the rows by that column's text: setting
        ' the sorter sorts. It is dropped afterwards so that later rows keep the order they are
        ' added in.
        Protected Overrides Sub OnColumnClick(ByVal e As ColumnClickEventArgs)
            MyBase.OnColumnClick(e)
            If AllowSort Then
                ListViewItemSorter = New CellComparer(e.Column)
                ListViewItemSorter = Nothing
            End If
        End Sub

        Private Class CellComparer
            Implements IComparer

            Private ReadOnly col As Integer

            Public Sub New(ByVal col As Integer)
                Me.col = col
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
                Return String.CompareOrdinal(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
            End Function
        End Class

    End Class

    ''' <summary>One column: its caption, its width and its cell in the list's current Row.</summary>
    Public Class Column

        Private ReadOnly owner As C1List
        Private ReadOnly header As ColumnHeader

        Friend Sub New(ByVal owner As C1List, ByVal header As ColumnHeader)
            Me.owner = owner
            Me.header = header
        End Sub

        Public Property Caption As String
            Get
                Return header.Text
            End Get
            Set(ByVal value As String)
                header.Text = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return header.Width
            End Get
            Set(ByVal value As Integer)
                header.Width = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return owner.GetDisplayText(owner.Row, header.Index)
            End Get
            Set(ByVal value As String)
                owner.Items(owner.Row).SubItems(header.Index).Text = value
            End Set
        End Property

    End Class

    Public Class Split

        Private ReadOnly owner As C1List

        Friend Sub New(ByVal owner As C1List)
            Me.owner = owner
        End Sub

        Public ReadOnly Property DisplayColumns(ByVal index As Integer) As Column
            Get
                Return owner.Columns(index)
            End Get
        End Property

    End Class

    Public Class RowLine
        Public Property Color As Color
        Public Property Style As LineStyleEnum
    End Class

End Namespace
