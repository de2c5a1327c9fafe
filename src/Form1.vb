Imports System.IO

''' <summary>
''' Main window. Loads the dictionary into WordList, lists the words the entered letters can form,
''' and optionally scores them.
''' </summary>
Public Class Form1

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

#Region "Module Variables"

	''' <summary>
	''' Slot n holds the words of length n+1, each stored as both key and value. Slots stay Nothing
	''' until a word of that length loads, and slot 0 is never filled because one-letter lines are
	''' skipped.
	''' </summary>
	Dim WordList(30) As Specialized.StringDictionary
	Dim pHelp As New PatternHelp

#End Region

	Public Shared Sub Main()
		Application.Run(New Form1)
	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Shown first so the load-progress form has a visible owner while the dictionary loads.
		Show()

		Dim path As String = GetDictionaryPath()
		If File.Exists(path) Then
			Try
				LoadWordList(path)
				Me.DictionaryPath.Text = path
				Me.DictionaryPath.ToolTipText = path
			Catch ex As Exception
				MsgBox(ex.Message)
			End Try
		End If

		Me.keepOnTop.Checked = GetKeepOnTopPreference()
		Me.TopMost = Me.keepOnTop.Checked

		If Not ValidateApp(Me) Then
			' The designer's MaxLength of 0 means no limit; this caps the input at 6 characters.
			ScrambledWord.MaxLength = 6
		End If
	End Sub

	''' <summary>
	''' Returns candidates buildable from Word's letters, with each '?' covering one missing letter.
	''' Returns Nothing when no word of Word's own length was loaded or when nothing passes.
	''' </summary>
	Private Function LongUnScramble(ByVal Word As String) As String()

		' If the dictionary does not contain words of this length, then no words can exist, so do nothing.
		If Word.Length - 1 > Me.WordList.GetUpperBound(0) OrElse Me.WordList(Word.Length - 1) Is Nothing Then Exit Function

		Dim cnt, blanksUsed, i As Integer, strWord As String = "", bRejected As Boolean, bNoBlanks As Boolean = Word.IndexOf("?") = -1, limit As Integer

		' limit is the number of blanks: 1 for one '?', and 2 for two or more.
		If Not bNoBlanks Then
			If Word.IndexOf("?", Word.IndexOf("?") + 1) > -1 Then
				limit = 2
			Else
				limit = 1
			End If
		End If

		Dim Words() As String

		' WordLen 1 targets words as long as the input. With "any length" checked it goes down to
		' two-letter words (slot 1).
		For WordLen As Integer = 1 To If(chkAnyLength.Checked, Word.Length - 1, 1)

			If Me.WordList(Word.Length - WordLen) Is Nothing Then Continue For

			For Each strWord In WordList(Word.Length - WordLen).Values

                ' i = -1 means no blanks remain, so the next shortfall rejects the word. With no
                ' '?' it starts there.
                i = -If(bNoBlanks, 1, 0)
                blanksUsed = 0

                For character As Integer = 0 To strWord.Length - 1

                    ' True when this position holds a copy of its letter beyond those the input
                    ' supplies. Example: "cat" from "ca?" has one 't' against none.
                    If strWord.Substring(0, character + 1).Replace(strWord.Chars(character), "").Length < (Word.Replace(strWord.Chars(character), "").Length - (Word.Length - character - 1)) Then

                        ' Reject when the candidate lacks more copies of this letter than there are
                        ' blanks, or when the blanks are already used up.
                        If strWord.Replace(strWord.Chars(character), "").Length < (Word.Replace(strWord.Chars(character), "").Replace("?", "").Length - (WordLen - 1)) OrElse i = -1 Then
                            bRejected = True
                        Else
                            blanksUsed += 1
                            ' Each short position uses one blank. Once limit is reached, any
                            ' further shortfall rejects the word.
                            If blanksUsed = limit Then i = -1
                        End If

                    End If

                Next

                If Not bRejected Then

                    If (Me.txtPattern.Text.Length = 0) OrElse CheckPlaceHolderLetters(strWord, Me.txtPattern.Text) Then

                        ' Found a word, so add it to our list.
                        ReDim Preserve Words(cnt)
                        Words(cnt) = strWord
                        cnt += 1

                    End If

                Else

                    ' bRejected is shared across candidates, so it is cleared after a rejection
                    ' for the next word.
                    bRejected = False

                End If

            Next

        Next

        Return Words

    End Function

    Private Sub DoUnscramble_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoUnscramble.Click


        ' The dictionary holds only words of two or more letters.
        If Me.ScrambledWord.Text.Length < 2 Then Exit Sub 'This avoids a silent error at the LongUnScramble() function.

        Dim Words() As String, Word As String, i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Dictionary words are lowercased on load, so the input must match.
            Me.ScrambledWord.Text = Me.ScrambledWord.Text.ToLower
            Words = LongUnScramble(Me.ScrambledWord.Text)

            ' Clear pane - in case old unscramble was run on another word, or on an empty word.
            ResultList.ClearItems()
            gpbResultBox.Text = "0 Results For:"
            ResultsWord.Text = Me.ScrambledWord.Text

            ' If there was an error, or No words to return, then display a message.
            If Words Is Nothing Then

                ResultList.ClearFields()

                Try
                    ResultList.Columns(0).Caption = "Word"
                    Me.ResultList.ColumnWidth = 125
                    ResultList.Columns(1).Caption = "Score"
                Catch ex As Exception
                End Try
                Exit Sub
            End If

            ResultList.ClearFields()

            For Each Word In Words
                If Me.ResultList.FindString(Word, 0, 0) < 0 Then

                    ' Display Words based on scoring method.
                    If rdoNone.Checked Then
                        ResultList.AddItem(Word & ";")
                    ElseIf rdoScrabble.Checked Then
                        ResultList.AddItem(Word & ";" & ScrabbleScore(Word, Me.ScrambledWord.Text))
                    Else
                        ResultList.AddItem(Word & ";" & LiteratiScore(Word, Me.ScrambledWord.Text))
                    End If

                End If
            Next

            If ResultList.ListCount = 1 Then
                Me.gpbResultBox.Text = ResultList.ListCount.ToString + " Result For:"
            Else
                Me.gpbResultBox.Text = ResultList.ListCount.ToString + " Results For:"
            End If
            ResultList.Columns(0).Caption = "Word"

            If Not rdoNone.Checked Then
                ResultList.ColumnWidth = 200
                ResultList.Columns(1).Caption = "Score"
                ResultList.Splits(0, 0).DisplayColumns(1).Width = 50


                For i = 0 To ResultList.ListCount - 1
                    ResultList.Row = i
                    ' Padding to width 4 makes the sortable text order match numeric order: "   9"
                    ' sorts before "  12".
                    ResultList.Columns(1).Text = String.Format("{0,4}", CInt(ResultList.Columns(1).Text))
                Next

            Else
                ResultList.ColumnWidth = 250
                ResultList.Columns(1).Caption = ""
                ResultList.Splits(0, 0).DisplayColumns(1).Width = 0

            End If


            If ResultList.ListCount > 0 Then

                ' This "moves" the selection bar to display the data underneath the column captions.
                Try
                    ResultList.SelectedIndex = ResultList.ListCount - 2
                    ResultList.SelectedIndex = -1
                Catch ex As Exception
                    'This error ocurs when going from a word with results to a word without results. 
                    'Not all words have a result.
                    'Ignore error.
                End Try

                ResultList.Update()



            End If

            ' Any error, such as a pattern that Like cannot read, is shown and the window goes on.
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LoadWordList(ByVal filePath As String)

        Dim wordLine As String, nIndex As Integer, LoadScreen As New LoadProgress
        Dim dictInfo As New FileInfo(filePath)

        ' Opened first, so a file that cannot be read leaves the loaded list and the window as they are.
        Dim sr As New IO.StreamReader(filePath)

        DoUnscramble.Enabled = False
        Cursor = Cursors.WaitCursor

        ' Killing the old dictionary - just in case this is not the first time we are running this function.
        For nIndex = 0 To Me.WordList.GetUpperBound(0)
            Try
                Me.WordList(nIndex).Clear()
            Catch ex As Exception

            End Try
        Next

        ' An owned form stays above its owner while it shows.
        AddOwnedForm(LoadScreen)
        LoadScreen.Show()
        LoadScreen.DictPath.Text = filePath


        While sr.Peek > -1
            ' Trimmed and lowercased so keys match the lowercased input.
            wordLine = sr.ReadLine.Trim
            wordLine = wordLine.ToLower

            If wordLine.Length > 1 Then

                Try
                    ' Words longer than the current slots grow the array instead of failing.
                    If wordLine.Length - 1 > Me.WordList.GetUpperBound(0) Then
                        ReDim Preserve Me.WordList(wordLine.Length - 1)
                    End If

                    If Me.WordList(wordLine.Length - 1) Is Nothing Then
                        Me.WordList(wordLine.Length - 1) = New Specialized.StringDictionary
                    End If

                    Try
                        ' A repeated line throws on Add; it is dropped silently.
                        Me.WordList(wordLine.Length - 1).Add(wordLine, wordLine)
                    Catch
                    End Try
                    ' Position is the stream's read position, so the bar advances in buffer-sized
                    ' steps.
                    If sr.Peek > 0 Then LoadScreen.loadStatus.Value = (sr.BaseStream.Position / dictInfo.Length) * 100
                Catch ex As Exception
                    MsgBox("There was an error loading the dictionary. The dictionary file may not be valid. A dictionary file is a text file that contains one word per line.")
                    Me.Cursor = Cursors.Default
                    sr.Close()
                    LoadScreen.Close()
                    Exit Sub

                End Try

                ' Keeps the progress form painting. DoUnscramble stays disabled so a search cannot
                ' run on a half-built list.
                Application.DoEvents()

            End If

        End While

        Me.Cursor = Cursors.Default
        Me.DoUnscramble.Enabled = True
        sr.Close()
        LoadScreen.Close()

    End Sub

    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuExit.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub menuOpenDictionary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOpenDictionary.Click

        Try

            If OpenFileDialog.ShowDialog = DialogResult.OK Then

                LoadWordList(OpenFileDialog.FileName)
                SetDictionaryPath(OpenFileDialog.FileName)
                Me.DictionaryPath.Text = OpenFileDialog.FileName
                Me.DictionaryPath.ToolTipText = DictionaryPath.Text

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim aboutBox As New frmABout
        aboutBox.ShowDialog(Me)
    End Sub

    Private Sub registerCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles registerCode.Click

        Dim winDir As String = Environment.GetEnvironmentVariable("SystemRoot"), _
            driverInfo As New FileInfo(winDir + "\gzcrft32.drv"), _
            keyCode As String, _
            driverStream As FileStream

        ' TopMost is lifted so the input box is not hidden behind this window.
        If Me.keepOnTop.Checked Then Me.TopMost = False

        keyCode = InputBox("Enter Registration Code", "Register Unscrambler")

        If Me.keepOnTop.Checked Then Me.TopMost = True

        If keyCode.ToLower = "n5u5cramb13rv2" Then
            driverStream = driverInfo.Create
            driverStream.Close()
            MsgBox("Registration successful")
            Me.registerCode.Visible = False
            ' 0 removes the length cap.
            Me.ScrambledWord.MaxLength = 0
        ElseIf keyCode.Length > 0 Then
            MsgBox("Registration Code is not correct")
        End If
    End Sub


    Private Sub keepOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keepOnTop.Click

        ' A MenuItem does not toggle its own check mark, so the handler flips it and TopMost
        ' together.
        If Me.keepOnTop.Checked Then
            ' We are only saving the preference when the value is changing, NOT at each run.
            SetKeepOnTopPreference(False)
            Me.keepOnTop.Checked = False
            Me.TopMost = False
        Else
            SetKeepOnTopPreference(True)
            Me.keepOnTop.Checked = True
            Me.TopMost = True
        End If

    End Sub

    Private Function CheckPlaceHolderLetters(ByVal word As String, ByVal pattern As String)
        ' VB Like pattern. Falling through returns Nothing, which the caller's OrElse treats as
        ' False.
        If word Like pattern Then
            Return True
        Else
        End If
    End Function

    Private Sub lnkPatternHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPatternHelp.LinkClicked
        If pHelp Is Nothing OrElse pHelp.IsDisposed Then
            pHelp = New PatternHelp
        End If
        pHelp.Show()

    End Sub

    Private Sub ScrambledWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrambledWord.TextChanged


    End Sub

    Private Sub ScrambledWord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ScrambledWord.KeyPress
        If e.KeyChar = "?" Then
            ' LongUnScramble handles at most two blanks, so a third typed '?' is dropped.
            If LetterCount("?", Me.ScrambledWord.Text) >= 2 Then e.Handled = True
        End If
    End Sub

    Private Function LetterCount(ByVal character As String, ByVal Word As String) As Integer
        Dim x As Integer = 0, cnt As Integer
        Do While Word.IndexOf(character, x) > -1
            x = Word.IndexOf(character, x) + 1
            cnt += 1
        Loop

        Return cnt
    End Function

    Private Function ScrabbleScore(ByVal word As String, ByVal letters As String) As String

        ' Score according to the official scrabble scoring scheme

        ' We start out by assuming that the scrambled letters are the same as the unscrambled word
        ' just in case the user is solving a partial word
        letters = letters.ToUpper

        Dim pos As Integer, letter As String, wordScore As Integer

        For pos = 0 To word.Length - 1

            letter = word.Substring(pos, 1).ToUpper

            ' Each input tile scores once. A word letter with no matching tile was covered by a
            ' blank and scores 0. Example: "cat" from "ca?" gives C 3 + A 1 + t 0 = 4.
            If letters.IndexOf(letter) > -1 Then

                ' Removing the used tile stops a repeated letter from matching the same tile
                ' twice.
                letters = letters.Remove(letters.IndexOf(letter), 1)

                Select Case letter

                    Case "E", "A", "I", "O", "R", "N", "T", "L", "S", "U"

                        wordScore += 1

                    Case "D", "G"

                        wordScore += 2

                    Case "B", "C", "M", "P"

                        wordScore += 3

                    Case "F", "H", "V", "W", "Y"

                        wordScore += 4

                    Case "K"

                        wordScore += 5

                    Case "J", "X"

                        wordScore += 8

                    Case "Q", "Z"

                        wordScore += 10

                End Select

            End If

        Next

        Return wordScore.ToString

    End Function

    Private Function LiteratiScore(ByVal word As String, ByVal letters As String) As String

        ' Score according to the official Literati scoring scheme

        ' We start out by assuming that the scrambled letters are the same as the unscrambled word
        ' just in case the user is solving a partial word
        letters = letters.ToUpper

        Dim pos As Integer, letter As String, wordScore As Integer

        For pos = 0 To word.Length - 1

            letter = word.Substring(pos, 1).ToUpper

            If letters.IndexOf(letter) > -1 Then

                letters = letters.Remove(letters.IndexOf(letter), 1)

                Select Case letter

                    Case "A", "C", "D", "E", "G", "I", "L", "M", "N", "O", "R", "S", "T", "U"

                        wordScore += 1

                    Case "B", "H", "P"

                        wordScore += 2

                    Case "F", "K", "Y"

                        wordScore += 3

                    Case "W", "V"

                        wordScore += 4

                    Case "J", "Z", "Q", "X"

                        wordScore += 5

                End Select

            Else
                ' Unlike the Scrabble scheme, a letter covered by a blank still scores 1 here.
                ' Example: "cat" from "ca?" gives 1 + 1 + 1 = 3.
                wordScore += 1
            End If

        Next

        Return wordScore.ToString

    End Function

    Private Sub ResultList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResultList.MouseDown
        ' If the user right clicks, we add a selection rectangle
        ' This allows us to tie the same context menu to the control for both copy though keyboard and copy though mouse actions

        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ResultList.ClearSelected()
                Dim p As Point = ResultList.PointToClient(Cursor.Position)
                ' IndexFromPoint is -1 below the last row; the resulting error is swallowed, so no
                ' menu appears.
                ResultList.SetSelected(ResultList.IndexFromPoint(p), True)
                ResultList.SelectedIndex = ResultList.IndexFromPoint(p)
                ResultList.ContextMenu.Show(ResultList, p)
            End If
        Catch

        End Try

    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Try
            ' Column 0 only, so the copied text is the word without its score.
            System.Windows.Forms.Clipboard.SetDataObject(ResultList.GetDisplayText(ResultList.SelectedIndex, 0))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

End Class
