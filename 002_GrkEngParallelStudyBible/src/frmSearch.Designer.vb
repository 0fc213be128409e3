Partial Class frmSearch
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

    Friend WithEvents tabctrlSearch As System.Windows.Forms.TabControl
    Friend WithEvents tabBasic As System.Windows.Forms.TabPage
    Friend WithEvents chkAllowOtherWords As System.Windows.Forms.CheckBox
    Friend WithEvents opExactPhrase As System.Windows.Forms.RadioButton
    Friend WithEvents chkCaseSensative As System.Windows.Forms.CheckBox
    Friend WithEvents lblWordstoInclude As System.Windows.Forms.Label
    Friend WithEvents opAllWords As System.Windows.Forms.RadioButton
    Friend WithEvents opAnyWord As System.Windows.Forms.RadioButton
    Friend WithEvents tabRange As System.Windows.Forms.TabPage
    Friend WithEvents cmboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents btnBasicSearch As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tabLang As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstLanguages As System.Windows.Forms.ListBox
    Friend WithEvents cmboFindIn As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtfRangeCode As System.Windows.Forms.RichTextBox
    Friend WithEvents cmboRanges As System.Windows.Forms.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSearch))
        Me.tabctrlSearch = New System.Windows.Forms.TabControl()
        Me.tabBasic = New System.Windows.Forms.TabPage()
        Me.chkAllowOtherWords = New System.Windows.Forms.CheckBox()
        Me.opExactPhrase = New System.Windows.Forms.RadioButton()
        Me.chkCaseSensative = New System.Windows.Forms.CheckBox()
        Me.lblWordstoInclude = New System.Windows.Forms.Label()
        Me.opAllWords = New System.Windows.Forms.RadioButton()
        Me.opAnyWord = New System.Windows.Forms.RadioButton()
        Me.tabLang = New System.Windows.Forms.TabPage()
        Me.lstLanguages = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabRange = New System.Windows.Forms.TabPage()
        Me.cmboRanges = New System.Windows.Forms.ComboBox()
        Me.rtfRangeCode = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmboSearch = New System.Windows.Forms.ComboBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.btnBasicSearch = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmboFindIn = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tabctrlSearch.SuspendLayout()
        Me.tabBasic.SuspendLayout()
        Me.tabLang.SuspendLayout()
        Me.tabRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabctrlSearch
        '
        Me.tabctrlSearch.Controls.Add(Me.tabBasic)
        Me.tabctrlSearch.Controls.Add(Me.tabLang)
        Me.tabctrlSearch.Controls.Add(Me.tabRange)
        Me.tabctrlSearch.Location = New System.Drawing.Point(8, 112)
        Me.tabctrlSearch.Multiline = True
        Me.tabctrlSearch.Name = "tabctrlSearch"
        Me.tabctrlSearch.SelectedIndex = 0
        Me.tabctrlSearch.Size = New System.Drawing.Size(304, 176)
        Me.tabctrlSearch.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabctrlSearch.TabIndex = 10
        '
        'tabBasic
        '
        Me.tabBasic.AutoScroll = True
        Me.tabBasic.BackColor = System.Drawing.SystemColors.Control
        Me.tabBasic.Controls.Add(Me.chkAllowOtherWords)
        Me.tabBasic.Controls.Add(Me.opExactPhrase)
        Me.tabBasic.Controls.Add(Me.chkCaseSensative)
        Me.tabBasic.Controls.Add(Me.lblWordstoInclude)
        Me.tabBasic.Controls.Add(Me.opAllWords)
        Me.tabBasic.Controls.Add(Me.opAnyWord)
        Me.tabBasic.Location = New System.Drawing.Point(4, 22)
        Me.tabBasic.Name = "tabBasic"
        Me.tabBasic.Size = New System.Drawing.Size(296, 150)
        Me.tabBasic.TabIndex = 0
        Me.tabBasic.Text = "Basic"
        '
        'chkAllowOtherWords
        '
        Me.chkAllowOtherWords.Checked = True
        Me.chkAllowOtherWords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowOtherWords.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAllowOtherWords.Location = New System.Drawing.Point(120, 32)
        Me.chkAllowOtherWords.Name = "chkAllowOtherWords"
        Me.chkAllowOtherWords.Size = New System.Drawing.Size(104, 16)
        Me.chkAllowOtherWords.TabIndex = 9
        Me.chkAllowOtherWords.Text = "Allow other words"
        '
        'opExactPhrase
        '
        Me.opExactPhrase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.opExactPhrase.Location = New System.Drawing.Point(8, 80)
        Me.opExactPhrase.Name = "opExactPhrase"
        Me.opExactPhrase.Size = New System.Drawing.Size(88, 16)
        Me.opExactPhrase.TabIndex = 8
        Me.opExactPhrase.Text = "Exact phrase"
        '
        'chkCaseSensative
        '
        Me.chkCaseSensative.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCaseSensative.Location = New System.Drawing.Point(120, 56)
        Me.chkCaseSensative.Name = "chkCaseSensative"
        Me.chkCaseSensative.Size = New System.Drawing.Size(96, 16)
        Me.chkCaseSensative.TabIndex = 7
        Me.chkCaseSensative.Text = "&Case sensative"
        '
        'lblWordstoInclude
        '
        Me.lblWordstoInclude.Location = New System.Drawing.Point(8, 8)
        Me.lblWordstoInclude.Name = "lblWordstoInclude"
        Me.lblWordstoInclude.Size = New System.Drawing.Size(96, 23)
        Me.lblWordstoInclude.TabIndex = 4
        Me.lblWordstoInclude.Text = "Words to search:"
        '
        'opAllWords
        '
        Me.opAllWords.Checked = True
        Me.opAllWords.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.opAllWords.Location = New System.Drawing.Point(8, 32)
        Me.opAllWords.Name = "opAllWords"
        Me.opAllWords.Size = New System.Drawing.Size(64, 16)
        Me.opAllWords.TabIndex = 2
        Me.opAllWords.TabStop = True
        Me.opAllWords.Text = "All &words"
        '
        'opAnyWord
        '
        Me.opAnyWord.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.opAnyWord.Location = New System.Drawing.Point(8, 56)
        Me.opAnyWord.Name = "opAnyWord"
        Me.opAnyWord.Size = New System.Drawing.Size(72, 16)
        Me.opAnyWord.TabIndex = 3
        Me.opAnyWord.Text = "&Any words"
        '
        'tabLang
        '
        Me.tabLang.Controls.Add(Me.lstLanguages)
        Me.tabLang.Controls.Add(Me.Label1)
        Me.tabLang.Location = New System.Drawing.Point(4, 22)
        Me.tabLang.Name = "tabLang"
        Me.tabLang.Size = New System.Drawing.Size(296, 150)
        Me.tabLang.TabIndex = 4
        Me.tabLang.Text = "Language"
        '
        'lstLanguages
        '
        Me.lstLanguages.Location = New System.Drawing.Point(8, 32)
        Me.lstLanguages.Name = "lstLanguages"
        Me.lstLanguages.Size = New System.Drawing.Size(280, 108)
        Me.lstLanguages.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Installed Languages:"
        '
        'tabRange
        '
        Me.tabRange.Controls.Add(Me.cmboRanges)
        Me.tabRange.Controls.Add(Me.rtfRangeCode)
        Me.tabRange.Controls.Add(Me.Label3)
        Me.tabRange.ImageIndex = 3
        Me.tabRange.Location = New System.Drawing.Point(4, 22)
        Me.tabRange.Name = "tabRange"
        Me.tabRange.Size = New System.Drawing.Size(296, 150)
        Me.tabRange.TabIndex = 3
        Me.tabRange.Text = "Range"
        Me.tabRange.Visible = False
        '
        'cmboRanges
        '
        Me.cmboRanges.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboRanges.Location = New System.Drawing.Point(64, 8)
        Me.cmboRanges.Name = "cmboRanges"
        Me.cmboRanges.Size = New System.Drawing.Size(224, 21)
        Me.cmboRanges.TabIndex = 3
        '
        'rtfRangeCode
        '
        Me.rtfRangeCode.Location = New System.Drawing.Point(8, 32)
        Me.rtfRangeCode.Name = "rtfRangeCode"
        Me.rtfRangeCode.Size = New System.Drawing.Size(280, 112)
        Me.rtfRangeCode.TabIndex = 2
        Me.rtfRangeCode.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 23)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Preset:"
        '
        'cmboSearch
        '
        Me.cmboSearch.Location = New System.Drawing.Point(8, 32)
        Me.cmboSearch.Name = "cmboSearch"
        Me.cmboSearch.Size = New System.Drawing.Size(184, 21)
        Me.cmboSearch.TabIndex = 5
        '
        'lblSearch
        '
        Me.lblSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSearch.Location = New System.Drawing.Point(8, 16)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(88, 16)
        Me.lblSearch.TabIndex = 4
        Me.lblSearch.Text = "Search String:"
        '
        'btnBasicSearch
        '
        Me.btnBasicSearch.Location = New System.Drawing.Point(224, 16)
        Me.btnBasicSearch.Name = "btnBasicSearch"
        Me.btnBasicSearch.Size = New System.Drawing.Size(80, 23)
        Me.btnBasicSearch.TabIndex = 7
        Me.btnBasicSearch.Text = "Search"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(224, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Cancel"
        '
        'cmboFindIn
        '
        Me.cmboFindIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboFindIn.Location = New System.Drawing.Point(8, 80)
        Me.cmboFindIn.Name = "cmboFindIn"
        Me.cmboFindIn.Size = New System.Drawing.Size(184, 21)
        Me.cmboFindIn.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Find In:"
        '
        'frmSearch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 301)
        Me.Controls.Add(Me.cmboFindIn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tabctrlSearch)
        Me.Controls.Add(Me.cmboSearch)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.btnBasicSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        Me.tabctrlSearch.ResumeLayout(False)
        Me.tabBasic.ResumeLayout(False)
        Me.tabLang.ResumeLayout(False)
        Me.tabRange.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
