' MDI parent form that locates the data library file and opens child and dialog windows from its
' menu items. InitLibrary builds the path and fills the public DataLib field. Each menu click
' creates a new form: the editor and Bible windows become MDI children, notes is owned by this
' form, and search and the library manager open modally. Selecting a node in the Bible tree turns
' its path into a reference string, which is passed to Main.GoToReference with the selected set
' index.
Partial Class frmMDI

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    Public DataLib As Library
    Public Sub InitLibrary()
        Try
            Dim LibraryPath As String
            ' Library files sit in a Data folder under the program's startup directory.
            Dim DefaultPath As String = Application.StartupPath + "\Data\"

            LibraryPath = DefaultPath & "Default"

            ' The test ignores case, so the fixed name Default becomes ...\Data\Default.xml, while
            ' a name already ending in .XML gains nothing.
            If Not LibraryPath.ToLower.EndsWith(".xml") Then LibraryPath += ".xml"

            DataLib = New Library(LibraryPath)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Each click opens a separate editor as an MDI child of this form.
        Dim newEditor As New frmRtfEditor()
        newEditor.MdiParent = Me
        newEditor.Show()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        End
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Dim RefObj As New ReferenceObj
        With RefObj
            .NumberOfRefs = 1
            .Refs(0) = 0
            .Refs(1) = 1
        End With
        Dim frmRef As New frmRefs
        With frmRef
            .MdiParent = Me
            .RefObj = RefObj
            .Show()
            ' CreateNewWindow and the caption are set only after Show has been called.
            .CreateNewWindow = True
            .Text = "New Bible Window"
        End With
    End Sub

    Private Sub treeBible_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeBible.AfterSelect
        Dim NodeText As String
        NodeText = e.Node.FullPath
        ' FullPath joins node texts with the tree's path separator, here a backslash, so a node 3
        ' under John gives John\3, which becomes John 3.
        NodeText = NodeText.Replace("\", " ")
        Main.GoToReference(NodeText, Me, cmboSet.SelectedIndex)
    End Sub


    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        On Error Resume Next
        Dim f As New frmLibraryManager
        f.ShowDialog()
    End Sub


    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click

    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim f As New frmNotes
        f.Owner = Me
        f.Show()
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        Dim f As New frmSearch
        f.ShowDialog()
    End Sub

    Private Sub btnBasicSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New frmSearch
        f.ShowDialog()
    End Sub

    Private Sub BibleBrowser1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BibleBrowser1.Resize
        ' This keeps the browser at half of the width left beside Panel1, so a 1000 wide form with
        ' a 200 wide panel gives 400.
        BibleBrowser1.Width = CInt((Me.Width - Panel1.Width) * 0.5!)
    End Sub
End Class
