Partial Class frmMDI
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
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents treeBible As System.Windows.Forms.TreeView
    Friend WithEvents imgListBible As System.Windows.Forms.ImageList
    Friend WithEvents cmboSet As System.Windows.Forms.ComboBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents BibleBrowser1 As GrkEng_Parallel_Study_Bible.BibleBrowser
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents BibleBrowser2 As GrkEng_Parallel_Study_Bible.BibleBrowser

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMDI))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.treeBible = New System.Windows.Forms.TreeView
        Me.imgListBible = New System.Windows.Forms.ImageList(Me.components)
        Me.cmboSet = New System.Windows.Forms.ComboBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.BibleBrowser1 = New GrkEng_Parallel_Study_Bible.BibleBrowser
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.BibleBrowser2 = New GrkEng_Parallel_Study_Bible.BibleBrowser
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem9, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem13, Me.MenuItem14})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem8, Me.MenuItem7})
        Me.MenuItem2.Text = "New"
        Me.MenuItem2.Visible = False
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5, Me.MenuItem11, Me.MenuItem12})
        Me.MenuItem3.Text = "Browsers"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Greek"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "English"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "Custom..."
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "Document"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.Text = "-"
        Me.MenuItem13.Visible = False
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Text = "Exit"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem17, Me.MenuItem10, Me.MenuItem15})
        Me.MenuItem9.Text = "Tools"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 0
        Me.MenuItem17.Text = "Library..."
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "Notes..."
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 2
        Me.MenuItem15.Text = "Find..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem16})
        Me.MenuItem6.Text = "Windows"
        Me.MenuItem6.Visible = False
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 0
        Me.MenuItem16.MdiList = True
        Me.MenuItem16.Text = "Window List..."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.treeBible)
        Me.Panel1.Controls.Add(Me.cmboSet)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 427)
        Me.Panel1.TabIndex = 1
        '
        'treeBible
        '
        Me.treeBible.BackColor = System.Drawing.Color.AliceBlue
        Me.treeBible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeBible.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeBible.ForeColor = System.Drawing.Color.Black
        Me.treeBible.HotTracking = True
        Me.treeBible.ImageList = Me.imgListBible
        Me.treeBible.Location = New System.Drawing.Point(0, 24)
        Me.treeBible.Name = "treeBible"
        Me.treeBible.SelectedImageIndex = 1
        Me.treeBible.Size = New System.Drawing.Size(144, 403)
        Me.treeBible.TabIndex = 3
        '
        'imgListBible
        '
        Me.imgListBible.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgListBible.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgListBible.ImageStream = CType(resources.GetObject("imgListBible.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListBible.TransparentColor = System.Drawing.Color.Lime
        '
        'cmboSet
        '
        Me.cmboSet.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmboSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmboSet.Items.AddRange(New Object() {"SET A", "SET B", "SET C", "SET D"})
        Me.cmboSet.Location = New System.Drawing.Point(0, 0)
        Me.cmboSet.Name = "cmboSet"
        Me.cmboSet.Size = New System.Drawing.Size(144, 24)
        Me.cmboSet.TabIndex = 10
        Me.cmboSet.Visible = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(144, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 427)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'BibleBrowser1
        '
        Me.BibleBrowser1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BibleBrowser1.Location = New System.Drawing.Point(462, 0)
        Me.BibleBrowser1.Name = "BibleBrowser1"
        Me.BibleBrowser1.Size = New System.Drawing.Size(272, 427)
        Me.BibleBrowser1.TabIndex = 7
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(458, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(4, 427)
        Me.Splitter2.TabIndex = 8
        Me.Splitter2.TabStop = False
        '
        'BibleBrowser2
        '
        Me.BibleBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BibleBrowser2.Location = New System.Drawing.Point(147, 0)
        Me.BibleBrowser2.Name = "BibleBrowser2"
        Me.BibleBrowser2.Size = New System.Drawing.Size(311, 427)
        Me.BibleBrowser2.TabIndex = 9
        '
        'frmMDI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(734, 427)
        Me.Controls.Add(Me.BibleBrowser2)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.BibleBrowser1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Greek and English Parallel Study Bible"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
