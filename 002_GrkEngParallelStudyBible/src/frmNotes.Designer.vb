<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotes
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents imgListBible As System.Windows.Forms.ImageList
    Friend WithEvents treeBible As System.Windows.Forms.TreeView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents rtfNotes As System.Windows.Forms.RichTextBox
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
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNotes))
        Me.imgListBible = New System.Windows.Forms.ImageList(Me.components)
        Me.treeBible = New System.Windows.Forms.TreeView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.rtfNotes = New System.Windows.Forms.RichTextBox()
        Me.toolbarRTF = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'imgListBible
        '
        Me.imgListBible.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgListBible.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgListBible.ImageStream = CType(resources.GetObject("imgListBible.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListBible.TransparentColor = System.Drawing.Color.Lime
        '
        'treeBible
        '
        Me.treeBible.Dock = System.Windows.Forms.DockStyle.Left
        Me.treeBible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeBible.FullRowSelect = True
        Me.treeBible.ImageList = Me.imgListBible
        Me.treeBible.Location = New System.Drawing.Point(0, 0)
        Me.treeBible.Name = "treeBible"
        Me.treeBible.SelectedImageIndex = 1
        Me.treeBible.Size = New System.Drawing.Size(160, 309)
        Me.treeBible.TabIndex = 4
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(160, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 309)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'rtfNotes
        '
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Location = New System.Drawing.Point(0, 0)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfNotes.Size = New System.Drawing.Size(432, 309)
        Me.rtfNotes.TabIndex = 6
        Me.rtfNotes.Text = ""
        '
        'toolbarRTF
        '
        Me.toolbarRTF.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton10, Me.ToolBarButton13, Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton11, Me.ToolBarButton12, Me.ToolBarButton16, Me.ToolBarButton17, Me.ToolBarButton18})
        Me.toolbarRTF.ButtonSize = New System.Drawing.Size(16, 16)
        Me.toolbarRTF.Divider = False
        Me.toolbarRTF.DropDownArrows = True
        Me.toolbarRTF.ImageList = Me.ImageList1
        Me.toolbarRTF.Location = New System.Drawing.Point(163, 0)
        Me.toolbarRTF.Name = "toolbarRTF"
        Me.toolbarRTF.ShowToolTips = True
        Me.toolbarRTF.Size = New System.Drawing.Size(269, 26)
        Me.toolbarRTF.TabIndex = 7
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
        'frmNotes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(432, 309)
        Me.Controls.Add(Me.rtfNotes)
        Me.Controls.Add(Me.toolbarRTF)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.treeBible)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNotes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notes"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
