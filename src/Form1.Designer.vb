Partial Class Form1
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
	Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
	Friend WithEvents menuOpenDictionary As System.Windows.Forms.MenuItem
	Friend WithEvents menuExit As System.Windows.Forms.MenuItem
	Friend WithEvents registerCode As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents keepOnTop As System.Windows.Forms.MenuItem
	Friend WithEvents DoUnscramble As System.Windows.Forms.Button
	Friend WithEvents ScrambledWord As System.Windows.Forms.TextBox
	Friend WithEvents lblPrompt As System.Windows.Forms.Label
	Friend WithEvents ResultListMenu As System.Windows.Forms.ContextMenu
	Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
	Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
	Friend WithEvents DictionaryPath As System.Windows.Forms.StatusBarPanel
	Friend WithEvents ResultsWord As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Options As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents chkAnyLength As System.Windows.Forms.CheckBox
	Friend WithEvents gpbResultBox As System.Windows.Forms.GroupBox
	Friend WithEvents txtPattern As System.Windows.Forms.TextBox
	Friend WithEvents lnkPatternHelp As System.Windows.Forms.LinkLabel
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents rdoScrabble As System.Windows.Forms.RadioButton
	Friend WithEvents rdoLiterati As System.Windows.Forms.RadioButton
	Friend WithEvents rdoNone As System.Windows.Forms.RadioButton
	Friend WithEvents ResultList As C1.Win.C1List.C1List
	Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Options = New System.Windows.Forms.GroupBox()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.rdoNone = New System.Windows.Forms.RadioButton()
		Me.rdoLiterati = New System.Windows.Forms.RadioButton()
		Me.rdoScrabble = New System.Windows.Forms.RadioButton()
		Me.lnkPatternHelp = New System.Windows.Forms.LinkLabel()
		Me.chkAnyLength = New System.Windows.Forms.CheckBox()
		Me.txtPattern = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.DoUnscramble = New System.Windows.Forms.Button()
		Me.ScrambledWord = New System.Windows.Forms.TextBox()
		Me.lblPrompt = New System.Windows.Forms.Label()
		Me.ResultListMenu = New System.Windows.Forms.ContextMenu()
		Me.mnuCopy = New System.Windows.Forms.MenuItem()
		Me.MainMenu1 = New System.Windows.Forms.MainMenu()
		Me.MenuItem1 = New System.Windows.Forms.MenuItem()
		Me.menuOpenDictionary = New System.Windows.Forms.MenuItem()
		Me.MenuItem3 = New System.Windows.Forms.MenuItem()
		Me.menuExit = New System.Windows.Forms.MenuItem()
		Me.MenuItem2 = New System.Windows.Forms.MenuItem()
		Me.keepOnTop = New System.Windows.Forms.MenuItem()
		Me.MenuItem6 = New System.Windows.Forms.MenuItem()
		Me.registerCode = New System.Windows.Forms.MenuItem()
		Me.MenuItem7 = New System.Windows.Forms.MenuItem()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
		Me.StatusBar1 = New System.Windows.Forms.StatusBar()
		Me.DictionaryPath = New System.Windows.Forms.StatusBarPanel()
		Me.gpbResultBox = New System.Windows.Forms.GroupBox()
		Me.ResultList = New C1.Win.C1List.C1List()
		Me.ResultsWord = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
		Me.GroupBox1.SuspendLayout()
		Me.Options.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		CType(Me.DictionaryPath, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gpbResultBox.SuspendLayout()
		CType(Me.ResultList, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.Options)
		Me.GroupBox1.Controls.Add(Me.DoUnscramble)
		Me.GroupBox1.Controls.Add(Me.ScrambledWord)
		Me.GroupBox1.Controls.Add(Me.lblPrompt)
		Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(318, 372)
		Me.GroupBox1.TabIndex = 2
		Me.GroupBox1.TabStop = False
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(42, 57)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(245, 16)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "Enter '?' to represent any character (blank tiles)"
		'
		'Options
		'
		Me.Options.Controls.Add(Me.GroupBox2)
		Me.Options.Controls.Add(Me.lnkPatternHelp)
		Me.Options.Controls.Add(Me.chkAnyLength)
		Me.Options.Controls.Add(Me.txtPattern)
		Me.Options.Controls.Add(Me.Label1)
		Me.Options.Location = New System.Drawing.Point(42, 131)
		Me.Options.Name = "Options"
		Me.Options.Size = New System.Drawing.Size(238, 207)
		Me.Options.TabIndex = 3
		Me.Options.TabStop = False
		Me.Options.Text = "Options"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.rdoNone)
		Me.GroupBox2.Controls.Add(Me.rdoLiterati)
		Me.GroupBox2.Controls.Add(Me.rdoScrabble)
		Me.GroupBox2.Location = New System.Drawing.Point(10, 107)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(220, 92)
		Me.GroupBox2.TabIndex = 4
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Scoring"
		'
		'rdoNone
		'
		Me.rdoNone.Checked = True
		Me.rdoNone.Location = New System.Drawing.Point(10, 65)
		Me.rdoNone.Name = "rdoNone"
		Me.rdoNone.TabIndex = 2
		Me.rdoNone.TabStop = True
		Me.rdoNone.Text = "None"
		'
		'rdoLiterati
		'
		Me.rdoLiterati.Location = New System.Drawing.Point(10, 41)
		Me.rdoLiterati.Name = "rdoLiterati"
		Me.rdoLiterati.TabIndex = 1
		Me.rdoLiterati.Text = "Literati"
		'
		'rdoScrabble
		'
		Me.rdoScrabble.Location = New System.Drawing.Point(10, 17)
		Me.rdoScrabble.Name = "rdoScrabble"
		Me.rdoScrabble.TabIndex = 0
		Me.rdoScrabble.Text = "Scrabble®"
		'
		'lnkPatternHelp
		'
		Me.lnkPatternHelp.BackColor = System.Drawing.Color.Transparent
		Me.lnkPatternHelp.Location = New System.Drawing.Point(99, 27)
		Me.lnkPatternHelp.Name = "lnkPatternHelp"
		Me.lnkPatternHelp.Size = New System.Drawing.Size(86, 16)
		Me.lnkPatternHelp.TabIndex = 3
		Me.lnkPatternHelp.TabStop = True
		Me.lnkPatternHelp.Text = "(More Info...)"
		'
		'chkAnyLength
		'
		Me.chkAnyLength.Location = New System.Drawing.Point(11, 82)
		Me.chkAnyLength.Name = "chkAnyLength"
		Me.chkAnyLength.Size = New System.Drawing.Size(213, 18)
		Me.chkAnyLength.TabIndex = 2
		Me.chkAnyLength.Text = "Find Words of any length"
		'
		'txtPattern
		'
		Me.txtPattern.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.txtPattern.Location = New System.Drawing.Point(9, 46)
		Me.txtPattern.MaxLength = 0
		Me.txtPattern.Name = "txtPattern"
		Me.txtPattern.Size = New System.Drawing.Size(215, 20)
		Me.txtPattern.TabIndex = 1
		Me.txtPattern.Text = ""
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(8, 27)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(98, 14)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Pattern Matching:"
		'
		'DoUnscramble
		'
		Me.DoUnscramble.BackColor = System.Drawing.SystemColors.Control
		Me.DoUnscramble.Enabled = False
		Me.DoUnscramble.Location = New System.Drawing.Point(75, 86)
		Me.DoUnscramble.Name = "DoUnscramble"
		Me.DoUnscramble.Size = New System.Drawing.Size(166, 24)
		Me.DoUnscramble.TabIndex = 2
		Me.DoUnscramble.Text = "Unscramble Word"
		Me.ToolTip1.SetToolTip(Me.DoUnscramble, "Press to Unscramble word")
		'
		'ScrambledWord
		'
		Me.ScrambledWord.Location = New System.Drawing.Point(50, 32)
		Me.ScrambledWord.MaxLength = 0
		Me.ScrambledWord.Name = "ScrambledWord"
		Me.ScrambledWord.Size = New System.Drawing.Size(222, 20)
		Me.ScrambledWord.TabIndex = 0
		Me.ScrambledWord.Text = ""
		'
		'lblPrompt
		'
		Me.lblPrompt.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.lblPrompt.BackColor = System.Drawing.Color.Transparent
		Me.lblPrompt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPrompt.ForeColor = System.Drawing.SystemColors.ActiveCaption
		Me.lblPrompt.Location = New System.Drawing.Point(54, 8)
		Me.lblPrompt.Name = "lblPrompt"
		Me.lblPrompt.Size = New System.Drawing.Size(214, 20)
		Me.lblPrompt.TabIndex = 1
		Me.lblPrompt.Text = "Enter Scrambled Word:"
		Me.lblPrompt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ResultListMenu
		'
		Me.ResultListMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCopy})
		'
		'mnuCopy
		'
		Me.mnuCopy.Index = 0
		Me.mnuCopy.Text = "Copy"
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem6})
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 0
		Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuOpenDictionary, Me.MenuItem3, Me.menuExit})
		Me.MenuItem1.Text = "File"
		'
		'menuOpenDictionary
		'
		Me.menuOpenDictionary.Index = 0
		Me.menuOpenDictionary.Text = "Open Dictionary"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 1
		Me.MenuItem3.Text = "-"
		'
		'menuExit
		'
		Me.menuExit.Index = 2
		Me.menuExit.Text = "Exit"
		'
		'MenuItem2
		'
		Me.MenuItem2.Index = 1
		Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.keepOnTop})
		Me.MenuItem2.Text = "Settings"
		'
		'keepOnTop
		'
		Me.keepOnTop.Checked = True
		Me.keepOnTop.Index = 0
		Me.keepOnTop.Text = "Keep Window On Top"
		'
		'MenuItem6
		'
		Me.MenuItem6.Index = 2
		Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.registerCode, Me.MenuItem7})
		Me.MenuItem6.Text = "Help"
		'
		'registerCode
		'
		Me.registerCode.Index = 0
		Me.registerCode.Text = "Enter Registration Code"
		'
		'MenuItem7
		'
		Me.MenuItem7.Index = 1
		Me.MenuItem7.Text = "About"
		'
		'OpenFileDialog
		'
		Me.OpenFileDialog.AddExtension = False
		Me.OpenFileDialog.DefaultExt = "txt"
		Me.OpenFileDialog.Title = "Select Dictionary"
		'
		'StatusBar1
		'
		Me.StatusBar1.Location = New System.Drawing.Point(0, 406)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.DictionaryPath})
		Me.StatusBar1.ShowPanels = True
		Me.StatusBar1.Size = New System.Drawing.Size(616, 22)
		Me.StatusBar1.TabIndex = 3
		'
		'DictionaryPath
		'
		Me.DictionaryPath.Width = 1000
		'
		'gpbResultBox
		'
		Me.gpbResultBox.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.gpbResultBox.Controls.Add(Me.ResultList)
		Me.gpbResultBox.Controls.Add(Me.ResultsWord)
		Me.gpbResultBox.Controls.Add(Me.Label2)
		Me.gpbResultBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gpbResultBox.ForeColor = System.Drawing.Color.Maroon
		Me.gpbResultBox.Location = New System.Drawing.Point(323, 7)
		Me.gpbResultBox.Name = "gpbResultBox"
		Me.gpbResultBox.Size = New System.Drawing.Size(278, 373)
		Me.gpbResultBox.TabIndex = 4
		Me.gpbResultBox.TabStop = False
		Me.gpbResultBox.Text = "    Results for :"
		'
		'ResultList
		'
		Me.ResultList.AddItemCols = 0
		Me.ResultList.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
		Me.ResultList.AllowColSelect = False
		Me.ResultList.AllowSort = True
		Me.ResultList.AlternatingRows = True
		Me.ResultList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ResultList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ResultList.Caption = ""
		Me.ResultList.CaptionHeight = 0
		Me.ResultList.ColumnCaptionHeight = 17
		Me.ResultList.ColumnFooterHeight = 17
		Me.ResultList.ContextMenu = Me.ResultListMenu
		Me.ResultList.DataMode = C1.Win.C1List.DataModeEnum.AddItem
		Me.ResultList.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
		Me.ResultList.ExtendRightColumn = True
		Me.ResultList.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
		Me.ResultList.ItemHeight = 15
		Me.ResultList.Location = New System.Drawing.Point(14, 56)
		Me.ResultList.MatchCol = CType(0, C1.Win.C1List.MatchColEnum)
		Me.ResultList.MatchCompare = CType(5, C1.Win.C1List.MatchCompareEnum)
		Me.ResultList.MatchEntry = C1.Win.C1List.MatchEntryEnum.None
		Me.ResultList.MatchEntryTimeout = CType(2000, Long)
		Me.ResultList.Name = "ResultList"
		Me.ResultList.RowDivider.Color = System.Drawing.Color.DarkGray
		Me.ResultList.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
		Me.ResultList.RowSubDividerColor = System.Drawing.Color.DarkGray
		Me.ResultList.ScrollTips = False
		Me.ResultList.Size = New System.Drawing.Size(254, 311)
		Me.ResultList.SpringMode = True
		Me.ResultList.TabIndex = 3
		Me.ResultList.PropBag = CType(resources.GetObject("ResultList.PropBag"), String)
		'
		'ResultsWord
		'
		Me.ResultsWord.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.ResultsWord.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ResultsWord.ForeColor = System.Drawing.Color.DarkRed
		Me.ResultsWord.Location = New System.Drawing.Point(8, 23)
		Me.ResultsWord.Name = "ResultsWord"
		Me.ResultsWord.Size = New System.Drawing.Size(262, 20)
		Me.ResultsWord.TabIndex = 2
		Me.ResultsWord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label2
		'
		Me.Label2.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Label2.Location = New System.Drawing.Point(16, 47)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(246, 3)
		Me.Label2.TabIndex = 0
		'
		'SaveFileDialog
		'
		Me.SaveFileDialog.AddExtension = False
		Me.SaveFileDialog.OverwritePrompt = False
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.ActiveBorder
		Me.ClientSize = New System.Drawing.Size(616, 428)
		Me.Controls.Add(Me.gpbResultBox)
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.GroupBox1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Menu = Me.MainMenu1
		Me.MinimumSize = New System.Drawing.Size(624, 455)
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Unscrambler "
		Me.TopMost = True
		Me.GroupBox1.ResumeLayout(False)
		Me.Options.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		CType(Me.DictionaryPath, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gpbResultBox.ResumeLayout(False)
		CType(Me.ResultList, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
