Public Class frmLibraryBrowser

    Public Sub new()
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The folder is appended directly to StartupPath, so it needs a leading separator such as
    ''' "\Notes"; each file is shown by its name alone.
    ''' </summary>
    Public Sub ListFiles(ByVal folder As String, ByVal pattern As String)
        Dim files() As String, FilesList As String

        FilesList = Application.StartupPath & folder
        Files = IO.Directory.GetFiles(FilesList, pattern)

        Me.lstLibraries.Items.Clear()
        For Each FilesList In Files
            Me.lstLibraries.Items.Add(IO.Path.GetFileName(FilesList))
        Next

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    End Sub

    Private Sub lstLibraries_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLibraries.SelectedIndexChanged
        ' The name is copied here so that the text box holds the choice when OK closes the dialog
        ' with DialogResult.OK.
        Me.txtFilename.Text = Me.lstLibraries.GetItemText(Me.lstLibraries.SelectedItem)
    End Sub
End Class
