Partial Class frmSearchResults
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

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
    Friend WithEvents imgListResults As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents panelResults As System.Windows.Forms.Panel
    Friend WithEvents listviewResults As System.Windows.Forms.ListView
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents panelRtf As System.Windows.Forms.Panel
    Friend WithEvents rtfPreview As System.Windows.Forms.RichTextBox
    Friend WithEvents toolbarRTF As System.Windows.Forms.ToolBar
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents panelNav As System.Windows.Forms.Panel
    Friend WithEvents treeviewResults As System.Windows.Forms.TreeView
    Friend WithEvents cmboResults As System.Windows.Forms.ComboBox
    Friend WithEvents toolbarNav As System.Windows.Forms.ToolBar
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton43 As System.Windows.Forms.ToolBarButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSearchResults))
        Me.imgListResults = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelResults = New System.Windows.Forms.Panel
        Me.listviewResults = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.panelRtf = New System.Windows.Forms.Panel
        Me.rtfPreview = New System.Windows.Forms.RichTextBox
        Me.toolbarRTF = New System.Windows.Forms.ToolBar
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton26 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.panelNav = New System.Windows.Forms.Panel
        Me.treeviewResults = New System.Windows.Forms.TreeView
        Me.cmboResults = New System.Windows.Forms.ComboBox
        Me.toolbarNav = New System.Windows.Forms.ToolBar
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton43 = New System.Windows.Forms.ToolBarButton
        Me.panelResults.SuspendLayout()
        Me.panelRtf.SuspendLayout()
        Me.panelNav.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgListResults
        '
        Me.imgListResults.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgListResults.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgListResults.ImageStream = CType(resources.GetObject("imgListResults.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListResults.TransparentColor = System.Drawing.Color.Lime
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'panelResults
        '
        Me.panelResults.Controls.Add(Me.listviewResults)
        Me.panelResults.Controls.Add(Me.Splitter3)
        Me.panelResults.Controls.Add(Me.panelRtf)
        Me.panelResults.Controls.Add(Me.Splitter2)
        Me.panelResults.Controls.Add(Me.panelNav)
        Me.panelResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelResults.Location = New System.Drawing.Point(0, 0)
        Me.panelResults.Name = "panelResults"
        Me.panelResults.Size = New System.Drawing.Size(592, 389)
        Me.panelResults.TabIndex = 12
        Me.panelResults.Visible = False
        '
        'listviewResults
        '
        Me.listviewResults.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.listviewResults.AutoArrange = False
        Me.listviewResults.BackColor = System.Drawing.SystemColors.Window
        Me.listviewResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.listviewResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listviewResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listviewResults.FullRowSelect = True
        Me.listviewResults.HideSelection = False
        Me.listviewResults.Location = New System.Drawing.Point(147, 0)
        Me.listviewResults.MultiSelect = False
        Me.listviewResults.Name = "listviewResults"
        Me.listviewResults.Size = New System.Drawing.Size(445, 200)
        Me.listviewResults.TabIndex = 30
        Me.listviewResults.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Rank"
        Me.ColumnHeader1.Width = 47
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Results"
        Me.ColumnHeader2.Width = 175
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Passage"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Source(s)"
        Me.ColumnHeader4.Width = 50
        '
        'Splitter3
        '
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter3.Location = New System.Drawing.Point(147, 200)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(445, 5)
        Me.Splitter3.TabIndex = 29
        Me.Splitter3.TabStop = False
        '
        'panelRtf
        '
        Me.panelRtf.Controls.Add(Me.rtfPreview)
        Me.panelRtf.Controls.Add(Me.toolbarRTF)
        Me.panelRtf.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelRtf.Location = New System.Drawing.Point(147, 205)
        Me.panelRtf.Name = "panelRtf"
        Me.panelRtf.Size = New System.Drawing.Size(445, 184)
        Me.panelRtf.TabIndex = 27
        '
        'rtfPreview
        '
        Me.rtfPreview.BackColor = System.Drawing.SystemColors.Window
        Me.rtfPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfPreview.Location = New System.Drawing.Point(0, 26)
        Me.rtfPreview.Name = "rtfPreview"
        Me.rtfPreview.Size = New System.Drawing.Size(445, 158)
        Me.rtfPreview.TabIndex = 1
        Me.rtfPreview.Text = ""
        '
        'toolbarRTF
        '
        Me.toolbarRTF.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton3, Me.ToolBarButton29, Me.ToolBarButton28, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton15, Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton19, Me.ToolBarButton20, Me.ToolBarButton21, Me.ToolBarButton22, Me.ToolBarButton23, Me.ToolBarButton24, Me.ToolBarButton25, Me.ToolBarButton26, Me.ToolBarButton27})
        Me.toolbarRTF.ButtonSize = New System.Drawing.Size(16, 16)
        Me.toolbarRTF.Divider = False
        Me.toolbarRTF.DropDownArrows = True
        Me.toolbarRTF.ImageList = Me.ImageList1
        Me.toolbarRTF.Location = New System.Drawing.Point(0, 0)
        Me.toolbarRTF.Name = "toolbarRTF"
        Me.toolbarRTF.ShowToolTips = True
        Me.toolbarRTF.Size = New System.Drawing.Size(445, 26)
        Me.toolbarRTF.TabIndex = 8
        Me.toolbarRTF.Wrappable = False
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 19
        '
        'ToolBarButton29
        '
        Me.ToolBarButton29.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton28
        '
        Me.ToolBarButton28.ImageIndex = 25
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 16
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 15
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.ImageIndex = 11
        Me.ToolBarButton15.ToolTipText = "Copy"
        '
        'ToolBarButton17
        '
        Me.ToolBarButton17.ImageIndex = 12
        Me.ToolBarButton17.ToolTipText = "Cut"
        '
        'ToolBarButton18
        '
        Me.ToolBarButton18.ImageIndex = 13
        Me.ToolBarButton18.ToolTipText = "Paste"
        '
        'ToolBarButton19
        '
        Me.ToolBarButton19.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton20
        '
        Me.ToolBarButton20.ImageIndex = 3
        Me.ToolBarButton20.ToolTipText = "Undo"
        '
        'ToolBarButton21
        '
        Me.ToolBarButton21.ImageIndex = 4
        Me.ToolBarButton21.ToolTipText = "Redo"
        '
        'ToolBarButton22
        '
        Me.ToolBarButton22.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton23
        '
        Me.ToolBarButton23.ImageIndex = 5
        Me.ToolBarButton23.ToolTipText = "Font"
        '
        'ToolBarButton24
        '
        Me.ToolBarButton24.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton25
        '
        Me.ToolBarButton25.ImageIndex = 8
        Me.ToolBarButton25.ToolTipText = "Left"
        '
        'ToolBarButton26
        '
        Me.ToolBarButton26.ImageIndex = 9
        Me.ToolBarButton26.ToolTipText = "Center"
        '
        'ToolBarButton27
        '
        Me.ToolBarButton27.ImageIndex = 10
        Me.ToolBarButton27.ToolTipText = "Right"
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(144, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 389)
        Me.Splitter2.TabIndex = 22
        Me.Splitter2.TabStop = False
        '
        'panelNav
        '
        Me.panelNav.Controls.Add(Me.treeviewResults)
        Me.panelNav.Controls.Add(Me.cmboResults)
        Me.panelNav.Controls.Add(Me.toolbarNav)
        Me.panelNav.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelNav.Location = New System.Drawing.Point(0, 0)
        Me.panelNav.Name = "panelNav"
        Me.panelNav.Size = New System.Drawing.Size(144, 389)
        Me.panelNav.TabIndex = 26
        '
        'treeviewResults
        '
        Me.treeviewResults.BackColor = System.Drawing.SystemColors.Window
        Me.treeviewResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeviewResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeviewResults.ImageIndex = 4
        Me.treeviewResults.ImageList = Me.imgListResults
        Me.treeviewResults.Location = New System.Drawing.Point(0, 49)
        Me.treeviewResults.Name = "treeviewResults"
        Me.treeviewResults.SelectedImageIndex = 5
        Me.treeviewResults.Size = New System.Drawing.Size(144, 340)
        Me.treeviewResults.TabIndex = 24
        '
        'cmboResults
        '
        Me.cmboResults.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmboResults.Items.AddRange(New Object() {"bla..bla..bla...", "Result 1", "Result 2"})
        Me.cmboResults.Location = New System.Drawing.Point(0, 28)
        Me.cmboResults.Name = "cmboResults"
        Me.cmboResults.Size = New System.Drawing.Size(144, 21)
        Me.cmboResults.TabIndex = 25
        '
        'toolbarNav
        '
        Me.toolbarNav.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton12, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton43})
        Me.toolbarNav.DropDownArrows = True
        Me.toolbarNav.ImageList = Me.imgListResults
        Me.toolbarNav.Location = New System.Drawing.Point(0, 0)
        Me.toolbarNav.Name = "toolbarNav"
        Me.toolbarNav.ShowToolTips = True
        Me.toolbarNav.Size = New System.Drawing.Size(144, 28)
        Me.toolbarNav.TabIndex = 0
        Me.toolbarNav.Visible = False
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.ImageIndex = 0
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.ImageIndex = 3
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.ImageIndex = 2
        '
        'ToolBarButton43
        '
        Me.ToolBarButton43.ImageIndex = 1
        '
        'frmSearchResults
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 389)
        Me.Controls.Add(Me.panelResults)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearchResults"
        Me.Text = "frmSearchResults"
        Me.panelResults.ResumeLayout(False)
        Me.panelRtf.ResumeLayout(False)
        Me.panelNav.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
