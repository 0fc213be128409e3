Partial Public Class frmNotes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The file of the note in the editor; Nothing while no note is selected.
    ''' </summary>
    Private NoteFile As String

    ''' <summary>
    ''' Lists each saved note, Notes\&lt;book&gt;x&lt;chapter&gt;x&lt;verse&gt;.rtf, under its book's
    ''' name as "chapter:verse", books in Bible order.
    ''' </summary>
    Private Sub frmNotes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim notes() As String = IO.Directory.GetFiles(Application.StartupPath & "\Notes", "*x*x*.rtf")
        Array.Sort(notes)
        Dim parts() As String
        For book As Integer = 0 To BooksOfBible.Length - 1
            Dim BookNode As New TreeNode(BooksOfBible(book), 0, 1)
            For Each note As String In notes
                parts = IO.Path.GetFileNameWithoutExtension(note).Split("x"c)
                If CInt(parts(0)) = book Then BookNode.Nodes.Add(parts(1) & ":" & parts(2)).Tag = note
            Next
            If BookNode.Nodes.Count > 0 Then treeBible.Nodes.Add(BookNode)
        Next
    End Sub

    Private Sub treeBible_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeBible.AfterSelect
        ' NoteFile is set after loading, so that the load is not saved back.
        NoteFile = Nothing
        If e.Node.Tag Is Nothing Then
            rtfNotes.Clear()
        Else
            rtfNotes.LoadFile(CStr(e.Node.Tag))
            NoteFile = CStr(e.Node.Tag)
        End If
    End Sub

    Private Sub rtfNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfNotes.TextChanged
        If NoteFile IsNot Nothing Then rtfNotes.SaveFile(NoteFile)
    End Sub

    Private Sub toolbarRTF_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles toolbarRTF.ButtonClick
        RtfToolbarCommand(rtfNotes, e.Button)
    End Sub

End Class
