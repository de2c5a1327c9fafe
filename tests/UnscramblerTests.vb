Imports System.Reflection

''' <summary>
''' Each job of the Unscrambler through Form1 as the program starts it: settings.ini beside the
''' program (here the test host's folder) names a small dictionary of the test's own, and every
''' test runs unregistered.
''' </summary>
Public Class UnscramblerTests
    Implements IDisposable

    ''' <summary>
    ''' The file the program reads at start-up. xUnit makes a new instance for each test and
    ''' disposes it afterwards, so a test that writes no settings.ini finds none left by an earlier
    ''' test.
    ''' </summary>
    Private ReadOnly settingsPath As String = Path.Combine(Application.StartupPath, "settings.ini")
    ' The test's own folder: the file dialog lists it, so what else lies in the temp folder plays no part.
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Paths in creation order. The count names the next file, so index 0 is the dictionary Start
    ''' wrote first.
    ''' </summary>
    Private ReadOnly dictionaries As New List(Of String)
    Private ReadOnly forms As New List(Of Form1)
    ''' <summary>
    ''' The answering timers from OnDialogs, kept so Dispose can release them.
    ''' </summary>
    Private ReadOnly timers As New List(Of Timer)

    ''' <summary>
    ''' Timers are disposed before the forms, so no answering handler is still ticking while the
    ''' windows are disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t As Timer In timers
            t.Dispose()
        Next
        For Each f As Form1 In forms
            f.Dispose()
        Next
        ' File.Delete does nothing when no settings.ini exists. The recursive delete removes every
        ' dictionary written into the folder.
        File.Delete(settingsPath)
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Writes one word per line into a file named by its index: the third dictionary is 2.txt.
    ''' </summary>
    Private Function WriteDictionary(ParamArray words() As String) As String
        Dim dictionary As String = Path.Combine(folder, dictionaries.Count & ".txt")
        File.WriteAllLines(dictionary, words)
        dictionaries.Add(dictionary)
        Return dictionary
    End Function

    ''' <summary>Writes settings.ini with the given first line and a new dictionary, then starts the program.</summary>
    Private Function Start(ByVal keepOnTop As String, ParamArray words() As String) As Form1
        ' The first line is the keep-on-top text and the second is the dictionary path. Both are
        ' written before the form is created, so its start-up reads them.
        File.WriteAllLines(settingsPath, {keepOnTop, WriteDictionary(words)})
        Return StartForm()
    End Function

    ''' <summary>
    ''' Writes no settings, so the form reads whatever settings.ini holds now, such as the path Open
    ''' Dictionary saved.
    ''' </summary>
    Private Function StartForm() As Form1
        Dim f As New Form1
        forms.Add(f)
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Returns the word column of whatever rows follow the click. When the click does nothing, the
    ''' previous rows come back, which several tests rely on.
    ''' </summary>
    Private Function Unscramble(ByVal f As Form1, ByVal letters As String) As List(Of String)
        f.ScrambledWord.Text = letters
        f.DoUnscramble.PerformClick()
        Return Column(f, 0)
    End Function

    ''' <summary>
    ''' Column 0 holds the words and column 1 holds the scores.
    ''' </summary>
    Private Function Column(ByVal f As Form1, ByVal col As Integer) As List(Of String)
        Return Enumerable.Range(0, f.ResultList.ListCount).Select(Function(row) f.ResultList.GetDisplayText(row, col)).ToList()
    End Function

    ''' <summary>
    ''' Sorts ordinally and joins with single spaces, so row order plays no part. The expected text
    ''' must already be in that order, as in "caa cab car cat".
    ''' </summary>
    Private Sub AssertWords(ByVal expected As String, ByVal actual As List(Of String))
        Assert.Equal(expected, String.Join(" ", actual.OrderBy(Function(w) w, StringComparer.Ordinal)))
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs that a job opens, one action each, in the order they appear, and
    ''' returns every dialog seen. A dialog more than expected is closed.
    ''' </summary>
    Private Function OnDialogs(ParamArray answers() As Action(Of Form)) As List(Of Form)
        ' Stops earlier timers so that an earlier answer list cannot act on dialogs meant for this
        ' call.
        For Each earlier As Timer In timers
            earlier.Stop()
        Next
        Dim seen As New List(Of Form)
        ' A Windows Forms timer ticks through the message loop, and a modal dialog runs its own
        ' loop on the same thread. That is how answers reach dialogs opened inside a PerformClick
        ' that has not yet returned.
        Dim timer As New Timer With {.Interval = 100}
        timers.Add(timer)
        AddHandler timer.Tick,
            Sub()
                ' Takes the newest modal form not yet answered, so each dialog gets exactly one
                ' answer, even if it stays open over several ticks.
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso Not seen.Contains(x))
                If dialog Is Nothing Then Return
                seen.Add(dialog)
                ' Extra dialogs are closed so they cannot block the test. They are still counted
                ' in seen, where the assertions can notice them.
                If seen.Count > answers.Length Then
                    dialog.Close()
                Else
                    answers(seen.Count - 1)(dialog)
                End If
            End Sub
        timer.Start()
        ' The list is filled as dialogs appear, so callers must register before the click and read
        ' it only after the click returns.
        Return seen
    End Function

    ''' <summary>
    ''' Searches only the dialog's direct controls. Nothing for text takes the first control of type
    ''' T, and First throws when there is no match.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal dialog As Form, ByVal text As String) As T
        Return dialog.Controls.OfType(Of T)().First(Function(c) text Is Nothing OrElse c.Text = text)
    End Function

    ''' <summary>
    ''' Invokes the control's non-public instance method by name with e, running the same path a
    ''' real click or key press would, without any input.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub Start_LoadsTheDictionaryInSettingsAndStaysUnregistered()
        ' The trailing space in "false " still leaves keep-on-top off, as the assertions show.
        Dim f As Form1 = Start("false ", "listen", "silent")

        Assert.Equal(dictionaries(0), f.DictionaryPath.Text)
        Assert.True(f.DoUnscramble.Enabled)
        Assert.False(f.keepOnTop.Checked)
        Assert.False(f.TopMost)
        ' An unregistered start shows the register menu and limits the letters to six.
        Assert.True(f.registerCode.Visible)
        Assert.Equal(6, f.ScrambledWord.MaxLength)

        ' A dictionary that cannot be opened is reported, and the window starts without one.
        Using New FileStream(dictionaries(0), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            ' The dictionary is held open with FileShare.None so the new form cannot read it. The
            ' single message box it raises is closed.
            Dim seen As List(Of Form) = OnDialogs(Sub(dialog) dialog.Close())
            Assert.Equal("", StartForm().DictionaryPath.Text)
            Assert.Single(seen)
        End Using
    End Sub

    <Fact>
    Public Sub Settings_MissingOrEmptyLinesFallBackToDefaults()
        ' With no settings.ini, keep-on-top defaults to on and the dictionary to words.txt beside
        ' the program.
        Assert.True(GetKeepOnTopPreference())
        Assert.Equal(Application.StartupPath & "\words.txt", GetDictionaryPath())

        ' A second line of only spaces also falls back to the default path.
        File.WriteAllLines(settingsPath, {"TRUE", "  "})
        Assert.True(GetKeepOnTopPreference())
        Assert.Equal(Application.StartupPath & "\words.txt", GetDictionaryPath())

        ' An empty first line turns keep-on-top off, while a non-blank path is taken as written.
        File.WriteAllLines(settingsPath, {"", "/some/words"})
        Assert.False(GetKeepOnTopPreference())
        Assert.Equal("/some/words", GetDictionaryPath())
    End Sub

    <Fact>
    Public Sub Unscramble_ListsEveryWordOfTheSameLengthMadeOfTheLetters()
        ' The shorter "lines" and "list" and the longer "tinsels" show that only six-letter
        ' anagrams are listed.
        Dim f As Form1 = Start("TRUE", "listen", "silent", "enlist", "tinsel", "inlets", "lines", "list", "tinsels")

        AssertWords("enlist inlets listen silent tinsel", Unscramble(f, "LISTEN"))
        Assert.Equal("5 Results For:", f.gpbResultBox.Text)
        ' The letters are shown lower-cased: "LISTEN" becomes "listen".
        Assert.Equal("listen", f.ResultsWord.Text)

        ' Fewer than two letters: nothing happens.
        Unscramble(f, "s")
        ' A single letter changes neither the caption nor the five rows.
        Assert.Equal("5 Results For:", f.gpbResultBox.Text)
        Assert.Equal(5, f.ResultList.ListCount)

        AssertWords("lines", Unscramble(f, "nilse"))
        ' The caption is singular for one result and plural for zero or several.
        Assert.Equal("1 Result For:", f.gpbResultBox.Text)

        Assert.Empty(Unscramble(f, "zzzzz"))
        Assert.Equal("0 Results For:", f.gpbResultBox.Text)
    End Sub

    <Fact>
    Public Sub Blanks_EachQuestionMarkCoversOneLetterAndAThirdIsDropped()
        Dim f As Form1 = Start("TRUE", "cat", "car", "cab", "cot", "dog", "cart", "caa")

        ' One blank stands for any one letter, giving caa, cab, car and cat. "cot" needs a second
        ' blank, "cart" has the wrong length, and "dog" lacks c and a.
        AssertWords("caa cab car cat", Unscramble(f, "ca?"))
        AssertWords("caa cab car cat cot", Unscramble(f, "c??"))

        ' The box still holds "c??" from the last search, so a third "?" key press is marked
        ' Handled and never reaches the text.
        Dim third As New KeyPressEventArgs("?"c)
        Raise(f.ScrambledWord, "OnKeyPress", third)
        Assert.True(third.Handled)

        ' With one blank present, a second one is let through.
        f.ScrambledWord.Text = "c?"
        Dim second As New KeyPressEventArgs("?"c)
        Raise(f.ScrambledWord, "OnKeyPress", second)
        Assert.False(second.Handled)
    End Sub

    <Fact>
    Public Sub AnyLength_ListsShorterWordsLongestFirstEachOnce()
        Dim f As Form1 = Start("TRUE", "cats", "scat", "cat", "act", "at", "dog", "s")

        ' Without any-length, only four-letter anagrams appear: "cats" and "scat".
        AssertWords("cats scat", Unscramble(f, "tacs"))

        f.chkAnyLength.Checked = True
        Dim words As List(Of String) = Unscramble(f, "tacs")
        ' Shorter words built from some of the letters are added, but the one-letter "s" is not.
        AssertWords("act at cat cats scat", words)
        ' The lengths must already be in non-increasing order, for example 4 4 3 3 2.
        Assert.Equal(words.Select(Function(w) w.Length).OrderByDescending(Function(n) n), words.Select(Function(w) w.Length))
    End Sub

    <Fact>
    Public Sub Pattern_KeepsOnlyMatchingWordsAndItsHelpOpensAndCloses()
        Dim f As Form1 = Start("TRUE", "cats", "scat", "acts", "cast")

        ' The pattern uses Visual Basic Like syntax: "c*" keeps the words starting with c, and
        ' "[as]c*" keeps those whose first letter is a or s and second is c.
        f.txtPattern.Text = "c*"
        AssertWords("cast cats", Unscramble(f, "tacs"))
        f.txtPattern.Text = "[as]c*"
        AssertWords("acts scat", Unscramble(f, "tacs"))

        ' A pattern that Like cannot read is reported, and the last results stay.
        f.txtPattern.Text = "[as"
        Dim seen As List(Of Form) = OnDialogs(Sub(dialog) dialog.Close())
        AssertWords("acts scat", Unscramble(f, "tacs"))
        Assert.Single(seen)

        ' The help window is still visible after the link handler returns, so it opens without
        ' blocking. Its button closes it, which disposes a modeless form.
        Raise(f.lnkPatternHelp, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lnkPatternHelp.Links(0)))
        Dim help As PatternHelp = Application.OpenForms.OfType(Of PatternHelp)().Single()
        Assert.True(help.Visible)
        help.Button1.PerformClick()
        Assert.True(help.IsDisposed)
    End Sub

    <Fact>
    Public Sub Scoring_ScrabbleScoresNoBlanksLiteratiScoresThemOneAndNoneHidesTheColumn()
        Dim f As Form1 = Start("TRUE", "cat", "act", "dog")

        ' Scrabble values c 3, a 1 and t 1 give 5, padded to four characters as "   5". The blank
        ' in "ca?" adds nothing, so cat and caa both score 4.
        f.rdoScrabble.Checked = True
        Unscramble(f, "tac")
        Assert.Equal("Score", f.ResultList.Columns(1).Caption)
        Assert.Equal({"   5", "   5"}, Column(f, 1))
        Unscramble(f, "ca?")
        Assert.Equal({"   4", "   4"}, Column(f, 1))

        f.rdoLiterati.Checked = True
        ' Under Literati the blank counts 1 towards the total of 3.
        Unscramble(f, "ca?")
        Assert.Equal({"   3", "   3"}, Column(f, 1))

        ' With no scoring, the score cells are empty and the score column shrinks to zero width.
        f.rdoNone.Checked = True
        Unscramble(f, "tac")
        Assert.Equal({"", ""}, Column(f, 1))
        Assert.Equal(0, f.ResultList.Splits(0, 0).DisplayColumns(1).Width)
    End Sub

    <Fact>
    Public Sub Sort_ClickingACaptionSortsByThatColumnScoresInNumericOrder()
        ' Scrabble scores are quiz 22 (q 10, u 1, i 1, z 10), qi 11, zu 11 and ui 2.
        Dim f As Form1 = Start("TRUE", "quiz", "qi", "ui", "zu")
        f.chkAnyLength.Checked = True
        f.rdoScrabble.Checked = True
        Unscramble(f, "quiz")

        ' The sort compares cell text ordinally, and the right-aligned padding makes "   2" < "
        ' 11" < "  22", which is numeric order.
        Raise(f.ResultList, "OnColumnClick", New ColumnClickEventArgs(1))
        Assert.Equal({"   2", "  11", "  11", "  22"}, Column(f, 1))
        Assert.Equal("ui", f.ResultList.GetDisplayText(0, 0))

        ' The word column sorts ordinally: qi, quiz, ui, zu.
        Raise(f.ResultList, "OnColumnClick", New ColumnClickEventArgs(0))
        Assert.Equal({"qi", "quiz", "ui", "zu"}, Column(f, 0))
    End Sub

    <Fact>
    Public Sub Copy_RightClickedRowsWordGoesToTheClipboardWithoutItsScore()
        Dim f As Form1 = Start("TRUE", "cats", "scat", "cast")
        f.rdoScrabble.Checked = True
        Unscramble(f, "tacs")
        ' A point 5 pixels inside the second row. The cursor is also moved there, so the mouse
        ' event and the real cursor agree.
        Dim rowPoint As Point = f.ResultList.Items(1).Bounds.Location + New Size(5, 5)
        Cursor.Position = f.ResultList.PointToScreen(rowPoint)

        ' The context menu runs its own loop: once it is up, choose Copy and let the menu close.
        Dim chooser As New Threading.Thread(
            Sub()
                ' Showing the context menu blocks in its own loop, so the choice has to come from
                ' another thread. BeginInvoke runs it on the UI thread inside that loop once the
                ' menu is up.
                Threading.Thread.Sleep(500)
                f.BeginInvoke(New MethodInvoker(
                    Sub()
                        f.mnuCopy.PerformClick()
                        ' Hiding the menu ends its loop, so the Raise below can return.
                        GetType(ContextMenu).GetMethod("Hide", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ResultListMenu, Nothing)
                    End Sub))
            End Sub)
        chooser.Start()
        ' A right-button press on the row selects it and shows the menu. Join then waits until the
        ' chooser has queued its work.
        Raise(f.ResultList, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, rowPoint.X, rowPoint.Y, 0))
        chooser.Join()

        Assert.Equal(1, f.ResultList.SelectedIndex)
        ' Only the word reaches the clipboard, not its score.
        Assert.Equal(f.ResultList.GetDisplayText(1, 0), Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub OpenDictionary_LoadsThePickedFileSavesItAndTheNextStartLoadsIt()
        Dim f As Form1 = Start("FALSE", "cat", "act")
        Dim picked As String = WriteDictionary("tacs", "cats", "scat")
        f.OpenFileDialog.FileName = picked

        ' The file dialog opens inside the menu click, so its answer, clicking Open on the preset
        ' file name, is registered first.
        OnDialogs(Sub(dialog) Find(Of Button)(dialog, "Open").PerformClick())
        f.menuOpenDictionary.PerformClick()

        Assert.Equal(picked, f.DictionaryPath.Text)
        ' The new dictionary holds only four-letter words, so "tac" now finds nothing.
        Assert.Empty(Unscramble(f, "tac"))
        ' The first line keeps "FALSE", and the second becomes the picked path.
        Assert.Equal({"FALSE", picked}, File.ReadAllLines(settingsPath))
        Dim restarted As Form1 = StartForm()
        Assert.Equal(picked, restarted.DictionaryPath.Text)
        AssertWords("cats scat tacs", Unscramble(restarted, "acts"))

        ' A file that cannot be opened is reported, and the loaded list stays in use.
        Dim locked As String = WriteDictionary("dog")
        Using New FileStream(locked, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            restarted.OpenFileDialog.FileName = locked
            ' Two dialogs are expected: the file dialog, then the error message that the locked
            ' file raises.
            Dim seen As List(Of Form) = OnDialogs(Sub(dialog) Find(Of Button)(dialog, "Open").PerformClick(), Sub(dialog) dialog.Close())
            restarted.menuOpenDictionary.PerformClick()
            Assert.Equal(2, seen.Count)
        End Using
        ' After the failed load, the button, cursor, progress window, path and word list are all
        ' as they were before.
        Assert.True(restarted.DoUnscramble.Enabled)
        Assert.Equal(Cursors.Default, restarted.Cursor)
        Assert.Empty(Application.OpenForms.OfType(Of LoadProgress)())
        Assert.Equal(picked, restarted.DictionaryPath.Text)
        AssertWords("cats scat tacs", Unscramble(restarted, "acts"))
    End Sub

    <Fact>
    Public Sub KeepWindowOnTop_FlipsTheCheckAndTopMostAndSavesIt()
        Dim f As Form1 = Start("TRUE", "cat", "act")
        Assert.True(f.TopMost)

        ' Each click flips both the check and TopMost, then rewrites settings.ini with "TRUE" or
        ' "FALSE" in capitals and the same path.
        f.keepOnTop.PerformClick()
        Assert.False(f.keepOnTop.Checked)
        Assert.False(f.TopMost)
        Assert.Equal({"FALSE", dictionaries(0)}, File.ReadAllLines(settingsPath))

        f.keepOnTop.PerformClick()
        Assert.True(f.keepOnTop.Checked)
        Assert.True(f.TopMost)
        Assert.Equal({"TRUE", dictionaries(0)}, File.ReadAllLines(settingsPath))
    End Sub

    <Fact>
    Public Sub Register_AWrongCodeIsRefusedAndAnEmptyOneDoesNothing()
        Dim f As Form1 = Start("TRUE", "cat", "act")
        Dim message As String = Nothing

        ' A wrong code brings a second dialog whose text is read from its private msgbox_text
        ' field before it is closed.
        Dim seen As List(Of Form) = OnDialogs(EnterCode("not-the-code"),
                                              Sub(dialog)
                                                  message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                                                  dialog.Close()
                                              End Sub)
        f.registerCode.PerformClick()
        Assert.Equal(2, seen.Count)
        Assert.Equal("Registration Code is not correct", message)

        ' An empty code brings no message, so only the entry dialog appears.
        seen = OnDialogs(EnterCode(""))
        f.registerCode.PerformClick()
        Assert.Single(seen)

        ' After both attempts the form is still unregistered: the menu is visible and the
        ' six-letter limit stays.
        Assert.False(ValidateApp(f))
        Assert.True(f.registerCode.Visible)
        Assert.Equal(6, f.ScrambledWord.MaxLength)
    End Sub

    ''' <summary>
    ''' The answer checks the dialog's title, fills the first text box directly on it, and clicks
    ''' OK.
    ''' </summary>
    Private Shared Function EnterCode(ByVal code As String) As Action(Of Form)
        Return Sub(dialog)
                   Assert.Equal("Register Unscrambler", dialog.Text)
                   Find(Of TextBox)(dialog, Nothing).Text = code
                   Find(Of Button)(dialog, "OK").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub About_OpensModallyOverTheMainWindowAndOKClosesIt()
        Dim f As Form1 = Start("TRUE", "cat", "act")
        Dim about As frmABout = Nothing

        ' The dialog is answered while still modal, which checks that the main window owns it.
        OnDialogs(Sub(dialog)
                      about = dialog
                      Assert.Same(f, about.Owner)
                      Assert.Contains("Unscrambler", about.lblTitle.Text)
                      about.btnOK.PerformClick()
                  End Sub)
        ' PerformClick returns only after the modal About dialog closes, so the checks below see
        ' it closed and gone from OpenForms.
        f.MenuItem7.PerformClick()

        Assert.NotNull(about)
        Assert.False(about.Visible)
        Assert.False(Application.OpenForms.OfType(Of frmABout)().Any())
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheProgram()
        Dim f As Form1 = Start("TRUE", "cat", "act")

        ' Exit disposes the main window.
        f.menuExit.PerformClick()

        Assert.True(f.IsDisposed)
    End Sub

End Class
