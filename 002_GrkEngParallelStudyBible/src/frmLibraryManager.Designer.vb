Option Strict On
Option Explicit On 
Partial Class frmLibraryManager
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
   Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   Friend WithEvents toolbarMain As System.Windows.Forms.ToolBar
   Friend WithEvents imgListMain As System.Windows.Forms.ImageList
   Friend WithEvents imgListData As System.Windows.Forms.ImageList
   Friend WithEvents datagridLibrary As System.Windows.Forms.DataGrid
   Friend WithEvents tbbuttonNew As System.Windows.Forms.ToolBarButton
   Friend WithEvents tbButtonOpen As System.Windows.Forms.ToolBarButton
   Friend WithEvents tbButtonSave As System.Windows.Forms.ToolBarButton
   Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
   Friend WithEvents tbButtonInsert As System.Windows.Forms.ToolBarButton
   Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
   Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
   Friend WithEvents mnuFileNew As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
   Friend WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
   Friend WithEvents mnuFileSaveAs As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
   Friend WithEvents mnuFileClose As System.Windows.Forms.MenuItem
   Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
   Friend WithEvents mnuNewData As System.Windows.Forms.MenuItem
   Friend WithEvents mnuFileSave As System.Windows.Forms.MenuItem
   Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
   Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
   Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
   Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
   Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
   Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLibraryManager))
      Me.toolbarMain = New System.Windows.Forms.ToolBar
      Me.tbbuttonNew = New System.Windows.Forms.ToolBarButton
      Me.tbButtonOpen = New System.Windows.Forms.ToolBarButton
      Me.tbButtonSave = New System.Windows.Forms.ToolBarButton
      Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
      Me.tbButtonInsert = New System.Windows.Forms.ToolBarButton
      Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
      Me.MenuItem1 = New System.Windows.Forms.MenuItem
      Me.MenuItem4 = New System.Windows.Forms.MenuItem
      Me.imgListMain = New System.Windows.Forms.ImageList(Me.components)
      Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.imgListData = New System.Windows.Forms.ImageList(Me.components)
      Me.datagridLibrary = New System.Windows.Forms.DataGrid
      Me.MainMenu1 = New System.Windows.Forms.MainMenu
      Me.mnuFile = New System.Windows.Forms.MenuItem
      Me.mnuFileNew = New System.Windows.Forms.MenuItem
      Me.MenuItem3 = New System.Windows.Forms.MenuItem
      Me.mnuFileOpen = New System.Windows.Forms.MenuItem
      Me.MenuItem2 = New System.Windows.Forms.MenuItem
      Me.mnuFileSave = New System.Windows.Forms.MenuItem
      Me.mnuFileSaveAs = New System.Windows.Forms.MenuItem
      Me.MenuItem6 = New System.Windows.Forms.MenuItem
      Me.mnuFileClose = New System.Windows.Forms.MenuItem
      Me.mnuEdit = New System.Windows.Forms.MenuItem
      Me.mnuNewData = New System.Windows.Forms.MenuItem
      Me.MenuItem5 = New System.Windows.Forms.MenuItem
      Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
      Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
      CType(Me.datagridLibrary, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'toolbarMain
      '
      Me.toolbarMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbuttonNew, Me.tbButtonOpen, Me.tbButtonSave, Me.ToolBarButton4, Me.tbButtonInsert})
      Me.toolbarMain.DropDownArrows = True
      Me.toolbarMain.ImageList = Me.imgListMain
      Me.toolbarMain.Location = New System.Drawing.Point(0, 0)
      Me.toolbarMain.Name = "toolbarMain"
      Me.toolbarMain.ShowToolTips = True
      Me.toolbarMain.Size = New System.Drawing.Size(448, 28)
      Me.toolbarMain.TabIndex = 0
      '
      'tbbuttonNew
      '
      Me.tbbuttonNew.ImageIndex = 2
      '
      'tbButtonOpen
      '
      Me.tbButtonOpen.ImageIndex = 1
      '
      'tbButtonSave
      '
      Me.tbButtonSave.ImageIndex = 0
      '
      'ToolBarButton4
      '
      Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
      '
      'tbButtonInsert
      '
      Me.tbButtonInsert.DropDownMenu = Me.ContextMenu1
      Me.tbButtonInsert.ImageIndex = 3
      Me.tbButtonInsert.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
      Me.tbButtonInsert.ToolTipText = "Insert new data into the library"
      '
      'ContextMenu1
      '
      Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem4})
      '
      'MenuItem1
      '
      Me.MenuItem1.Index = 0
      Me.MenuItem1.Text = "Single File..."
      '
      'MenuItem4
      '
      Me.MenuItem4.Index = 1
      Me.MenuItem4.Text = "Directory..."
      '
      'imgListMain
      '
      Me.imgListMain.ImageSize = New System.Drawing.Size(16, 16)
      Me.imgListMain.ImageStream = CType(resources.GetObject("imgListMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.imgListMain.TransparentColor = System.Drawing.Color.Transparent
      '
      'imgListData
      '
      Me.imgListData.ImageSize = New System.Drawing.Size(16, 16)
      Me.imgListData.ImageStream = CType(resources.GetObject("imgListData.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.imgListData.TransparentColor = System.Drawing.Color.Transparent
      '
      'datagridLibrary
      '
      Me.datagridLibrary.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.datagridLibrary.CaptionText = "Library Database"
      Me.datagridLibrary.DataMember = ""
      Me.datagridLibrary.Dock = System.Windows.Forms.DockStyle.Fill
      Me.datagridLibrary.HeaderForeColor = System.Drawing.SystemColors.ControlText
      Me.datagridLibrary.Location = New System.Drawing.Point(0, 28)
      Me.datagridLibrary.Name = "datagridLibrary"
      Me.datagridLibrary.Size = New System.Drawing.Size(448, 269)
      Me.datagridLibrary.TabIndex = 10
      '
      'MainMenu1
      '
      Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit})
      '
      'mnuFile
      '
      Me.mnuFile.Index = 0
      Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.MenuItem3, Me.mnuFileOpen, Me.MenuItem2, Me.mnuFileSave, Me.mnuFileSaveAs, Me.MenuItem6, Me.mnuFileClose})
      Me.mnuFile.Text = "File"
      '
      'mnuFileNew
      '
      Me.mnuFileNew.Index = 0
      Me.mnuFileNew.Text = "New"
      '
      'MenuItem3
      '
      Me.MenuItem3.Index = 1
      Me.MenuItem3.Text = "-"
      '
      'mnuFileOpen
      '
      Me.mnuFileOpen.Index = 2
      Me.mnuFileOpen.Text = "Open..."
      '
      'MenuItem2
      '
      Me.MenuItem2.Index = 3
      Me.MenuItem2.Text = "-"
      '
      'mnuFileSave
      '
      Me.mnuFileSave.Index = 4
      Me.mnuFileSave.Text = "Save"
      '
      'mnuFileSaveAs
      '
      Me.mnuFileSaveAs.Index = 5
      Me.mnuFileSaveAs.Text = "Save As..."
      '
      'MenuItem6
      '
      Me.MenuItem6.Index = 6
      Me.MenuItem6.Text = "-"
      '
      'mnuFileClose
      '
      Me.mnuFileClose.Index = 7
      Me.mnuFileClose.Text = "Close"
      '
      'mnuEdit
      '
      Me.mnuEdit.Index = 1
      Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewData, Me.MenuItem5})
      Me.mnuEdit.Text = "Edit"
      '
      'mnuNewData
      '
      Me.mnuNewData.Index = 0
      Me.mnuNewData.Text = "Insert Files..."
      '
      'MenuItem5
      '
      Me.MenuItem5.Index = 1
      Me.MenuItem5.Text = "Insert Folder Data..."
      '
      'FolderBrowserDialog1
      '
      Me.FolderBrowserDialog1.ShowNewFolderButton = False
      '
      'frmLibraryManager
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.ClientSize = New System.Drawing.Size(448, 297)
      Me.Controls.Add(Me.datagridLibrary)
      Me.Controls.Add(Me.toolbarMain)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Menu = Me.MainMenu1
      Me.Name = "frmLibraryManager"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Untitled - Library Manager"
      CType(Me.datagridLibrary, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

End Class
