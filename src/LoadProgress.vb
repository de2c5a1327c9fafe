''' <summary>
''' Dialog that shows a dictionary path, cut to its first 100 characters plus an ellipsis, and
''' centres itself over its owner form whenever its visibility changes.
''' </summary>
Public Class LoadProgress

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub DictPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DictPath.TextChanged
        If Me.DictPath.Text.Length > 100 Then
            Me.DictPath.Text = Me.DictPath.Text.Substring(0, 100) & "..."
        End If
    End Sub

    Private Sub LoadProgress_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Owner must be set. For example, an owner with Left 100 and Width 800 and a dialog Width
        ' of 300 gives Left 350.
        Me.Left = CType(Me.Owner.Left + (Me.Owner.Width - Me.Width) / 2, Integer)
        Me.Top = CType(Me.Owner.Top + (Me.Owner.Height - Me.Height) / 2, Integer)
    End Sub
End Class
