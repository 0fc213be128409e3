<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BibleBrowser
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rtfViewer As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmdGoVerse As System.Windows.Forms.Button
    Friend WithEvents lstVerse As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddNote As System.Windows.Forms.Button
    Friend WithEvents btnEditor As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnReferences As System.Windows.Forms.Button
    Friend WithEvents panelNotes As System.Windows.Forms.Panel
    Friend WithEvents toolbarRTF As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents rtfNotes As System.Windows.Forms.RichTextBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTip As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BibleBrowser))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnFirst = New System.Windows.Forms.Button
        Me.cmdGoVerse = New System.Windows.Forms.Button
        Me.lstVerse = New System.Windows.Forms.ComboBox
        Me.btnReferences = New System.Windows.Forms.Button
        Me.btnAddNote = New System.Windows.Forms.Button
        Me.btnEditor = New System.Windows.Forms.Button
        Me.rtfViewer = New System.Windows.Forms.RichTextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panelNotes = New System.Windows.Forms.Panel
        Me.rtfNotes = New System.Windows.Forms.RichTextBox
        Me.toolbarRTF = New System.Windows.Forms.ToolBar
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTip = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.panelNotes.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.btnLast)
        Me.Panel2.Controls.Add(Me.btnNext)
        Me.Panel2.Controls.Add(Me.btnPrevious)
        Me.Panel2.Controls.Add(Me.btnFirst)
        Me.Panel2.Controls.Add(Me.cmdGoVerse)
        Me.Panel2.Controls.Add(Me.lstVerse)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(288, 24)
        Me.Panel2.TabIndex = 7
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.AliceBlue
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLast.Image = CType(resources.GetObject("btnLast.Image"), System.Drawing.Image)
        Me.btnLast.Location = New System.Drawing.Point(72, 0)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(24, 23)
        Me.btnLast.TabIndex = 3
        Me.btnLast.Tag = "Go to last reference"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.AliceBlue
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(48, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(24, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Tag = "Go to next reference"
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.AliceBlue
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrevious.Image = CType(resources.GetObject("btnPrevious.Image"), System.Drawing.Image)
        Me.btnPrevious.Location = New System.Drawing.Point(24, 0)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(24, 23)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Tag = "Go to prior reference"
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.AliceBlue
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFirst.Image = CType(resources.GetObject("btnFirst.Image"), System.Drawing.Image)
        Me.btnFirst.Location = New System.Drawing.Point(0, 0)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(24, 23)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Tag = "Go to first reference"
        '
        'cmdGoVerse
        '
        Me.cmdGoVerse.BackColor = System.Drawing.Color.AliceBlue
        Me.cmdGoVerse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdGoVerse.Image = CType(resources.GetObject("cmdGoVerse.Image"), System.Drawing.Image)
        Me.cmdGoVerse.Location = New System.Drawing.Point(256, 0)
        Me.cmdGoVerse.Name = "cmdGoVerse"
        Me.cmdGoVerse.Size = New System.Drawing.Size(24, 24)
        Me.cmdGoVerse.TabIndex = 6
        Me.cmdGoVerse.Tag = "Go to reference"
        '
        'lstVerse
        '
        Me.lstVerse.BackColor = System.Drawing.Color.AliceBlue
        Me.lstVerse.ForeColor = System.Drawing.Color.Black
        Me.lstVerse.Location = New System.Drawing.Point(104, 0)
        Me.lstVerse.Name = "lstVerse"
        Me.lstVerse.Size = New System.Drawing.Size(152, 21)
        Me.lstVerse.TabIndex = 5
        '
        'btnReferences
        '
        Me.btnReferences.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReferences.BackColor = System.Drawing.Color.AliceBlue
        Me.btnReferences.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReferences.Image = CType(resources.GetObject("btnReferences.Image"), System.Drawing.Image)
        Me.btnReferences.Location = New System.Drawing.Point(264, 0)
        Me.btnReferences.Name = "btnReferences"
        Me.btnReferences.Size = New System.Drawing.Size(24, 24)
        Me.btnReferences.TabIndex = 0
        Me.btnReferences.Tag = "Select References"
        '
        'btnAddNote
        '
        Me.btnAddNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddNote.BackColor = System.Drawing.Color.AliceBlue
        Me.btnAddNote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAddNote.Image = CType(resources.GetObject("btnAddNote.Image"), System.Drawing.Image)
        Me.btnAddNote.Location = New System.Drawing.Point(232, 0)
        Me.btnAddNote.Name = "btnAddNote"
        Me.btnAddNote.Size = New System.Drawing.Size(24, 24)
        Me.btnAddNote.TabIndex = 8
        Me.btnAddNote.Tag = "View notes"
        '
        'btnEditor
        '
        Me.btnEditor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditor.BackColor = System.Drawing.Color.AliceBlue
        Me.btnEditor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEditor.Image = CType(resources.GetObject("btnEditor.Image"), System.Drawing.Image)
        Me.btnEditor.Location = New System.Drawing.Point(200, 0)
        Me.btnEditor.Name = "btnEditor"
        Me.btnEditor.Size = New System.Drawing.Size(24, 24)
        Me.btnEditor.TabIndex = 7
        Me.btnEditor.Tag = "Edit"
        Me.btnEditor.Visible = False
        '
        'rtfViewer
        '
        Me.rtfViewer.AutoWordSelection = True
        Me.rtfViewer.BackColor = System.Drawing.Color.Ivory
        Me.rtfViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfViewer.ForeColor = System.Drawing.Color.Black
        Me.rtfViewer.Location = New System.Drawing.Point(0, 24)
        Me.rtfViewer.Name = "rtfViewer"
        Me.rtfViewer.ReadOnly = True
        Me.rtfViewer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfViewer.ShowSelectionMargin = True
        Me.rtfViewer.Size = New System.Drawing.Size(288, 142)
        Me.rtfViewer.TabIndex = 0
        Me.rtfViewer.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'panelNotes
        '
        Me.panelNotes.Controls.Add(Me.rtfNotes)
        Me.panelNotes.Controls.Add(Me.toolbarRTF)
        Me.panelNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelNotes.Location = New System.Drawing.Point(0, 169)
        Me.panelNotes.Name = "panelNotes"
        Me.panelNotes.Size = New System.Drawing.Size(288, 128)
        Me.panelNotes.TabIndex = 10
        Me.panelNotes.Visible = False
        '
        'rtfNotes
        '
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Location = New System.Drawing.Point(0, 26)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfNotes.Size = New System.Drawing.Size(288, 102)
        Me.rtfNotes.TabIndex = 0
        Me.rtfNotes.Text = ""
        '
        'toolbarRTF
        '
        Me.toolbarRTF.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.toolbarRTF.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton10, Me.ToolBarButton13, Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton11, Me.ToolBarButton12, Me.ToolBarButton16, Me.ToolBarButton17, Me.ToolBarButton18})
        Me.toolbarRTF.ButtonSize = New System.Drawing.Size(16, 16)
        Me.toolbarRTF.Divider = False
        Me.toolbarRTF.DropDownArrows = True
        Me.toolbarRTF.ImageList = Me.ImageList1
        Me.toolbarRTF.Location = New System.Drawing.Point(0, 0)
        Me.toolbarRTF.Name = "toolbarRTF"
        Me.toolbarRTF.ShowToolTips = True
        Me.toolbarRTF.Size = New System.Drawing.Size(288, 26)
        Me.toolbarRTF.TabIndex = 1
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.ImageIndex = 15
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 11
        Me.ToolBarButton1.ToolTipText = "Copy"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 12
        Me.ToolBarButton2.ToolTipText = "Cut"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 13
        Me.ToolBarButton3.ToolTipText = "Paste"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 3
        Me.ToolBarButton5.ToolTipText = "Undo"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 4
        Me.ToolBarButton6.ToolTipText = "Redo"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.ImageIndex = 5
        Me.ToolBarButton11.ToolTipText = "Font"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.ImageIndex = 8
        Me.ToolBarButton16.ToolTipText = "Left"
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.ImageIndex = 9
        Me.ToolBarButton17.ToolTipText = "Center"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.ImageIndex = 10
        Me.ToolBarButton18.ToolTipText = "Right"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 166)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(288, 3)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.lblTip)
        Me.Panel1.Controls.Add(Me.btnAddNote)
        Me.Panel1.Controls.Add(Me.btnReferences)
        Me.Panel1.Controls.Add(Me.btnEditor)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 297)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 24)
        Me.Panel1.TabIndex = 11
        '
        'lblTip
        '
        Me.lblTip.AutoSize = True
        Me.lblTip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTip.Location = New System.Drawing.Point(0, 0)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(0, 17)
        Me.lblTip.TabIndex = 9
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'BibleBrowser
        '
        Me.Controls.Add(Me.rtfViewer)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.panelNotes)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "BibleBrowser"
        Me.Size = New System.Drawing.Size(288, 321)
        Me.Panel2.ResumeLayout(False)
        Me.panelNotes.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
