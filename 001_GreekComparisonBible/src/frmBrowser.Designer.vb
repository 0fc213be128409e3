Partial Class frmBrowser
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
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rtfViewer As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents toolbarVerse As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmdGoVerse As System.Windows.Forms.Button
    Friend WithEvents lstVerse As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBrowser))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lstVerse = New System.Windows.Forms.ComboBox()
        Me.toolbarVerse = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdGoVerse = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rtfViewer = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.lstVerse)
        Me.Panel2.Controls.Add(Me.toolbarVerse)
        Me.Panel2.Controls.Add(Me.cmdGoVerse)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(384, 24)
        Me.Panel2.TabIndex = 7
        '
        'lstVerse
        '
        Me.lstVerse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstVerse.Location = New System.Drawing.Point(96, 0)
        Me.lstVerse.Name = "lstVerse"
        Me.lstVerse.Size = New System.Drawing.Size(184, 21)
        Me.lstVerse.TabIndex = 6
        '
        'toolbarVerse
        '
        Me.toolbarVerse.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton26, Me.ToolBarButton28, Me.ToolBarButton29, Me.ToolBarButton30})
        Me.toolbarVerse.ButtonSize = New System.Drawing.Size(16, 16)
        Me.toolbarVerse.Divider = False
        Me.toolbarVerse.Dock = System.Windows.Forms.DockStyle.None
        Me.toolbarVerse.DropDownArrows = True
        Me.toolbarVerse.Enabled = False
        Me.toolbarVerse.ImageList = Me.ImageList1
        Me.toolbarVerse.Location = New System.Drawing.Point(0, 0)
        Me.toolbarVerse.Name = "toolbarVerse"
        Me.toolbarVerse.ShowToolTips = True
        Me.toolbarVerse.Size = New System.Drawing.Size(96, 26)
        Me.toolbarVerse.TabIndex = 5
        '
        'ToolBarButton26
        '
        Me.ToolBarButton26.ImageIndex = 0
        Me.ToolBarButton26.ToolTipText = "First"
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.ImageIndex = 1
        Me.ToolBarButton28.ToolTipText = "Previous"
        '
        'ToolBarButton29
        '
        Me.ToolBarButton29.ImageIndex = 2
        Me.ToolBarButton29.ToolTipText = "Next"
        '
        'ToolBarButton30
        '
        Me.ToolBarButton30.ImageIndex = 3
        Me.ToolBarButton30.ToolTipText = "Last"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdGoVerse
        '
        Me.cmdGoVerse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGoVerse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdGoVerse.Location = New System.Drawing.Point(280, 0)
        Me.cmdGoVerse.Name = "cmdGoVerse"
        Me.cmdGoVerse.Size = New System.Drawing.Size(32, 23)
        Me.cmdGoVerse.TabIndex = 0
        Me.cmdGoVerse.Text = "Go"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(312, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "References"
        '
        'rtfViewer
        '
        Me.rtfViewer.AutoWordSelection = True
        Me.rtfViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfViewer.Location = New System.Drawing.Point(0, 24)
        Me.rtfViewer.Name = "rtfViewer"
        Me.rtfViewer.ReadOnly = True
        Me.rtfViewer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtfViewer.ShowSelectionMargin = True
        Me.rtfViewer.Size = New System.Drawing.Size(384, 242)
        Me.rtfViewer.TabIndex = 8
        Me.rtfViewer.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'frmBrowser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(384, 266)
        Me.Controls.Add(Me.rtfViewer)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmBrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bible Browser"
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
