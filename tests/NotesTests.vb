Imports System.IO
Imports Study = GrkEng_Parallel_Study_Bible

''' <summary>
''' The study bible's verse notes: the notes pane of each browser and the Notes window.
''' </summary>
Public Class NotesTests

    ''' <summary>
    ''' Adding one character at a time at the end, with events pumped after each, makes the
    ''' text-changed handling run per keystroke, not once for the whole string.
    ''' </summary>
    Private Shared Sub Type(ByVal box As RichTextBox, ByVal text As String)
        For Each c As Char In text
            ' The caret is placed again before each character, so text stays appended even if a
            ' handler moved the selection.
            box.Select(box.TextLength, 0)
            box.SelectedText = c
            Application.DoEvents()
        Next
    End Sub

    <Test()> Public Sub TypedNoteShowsInTheOtherPaneAndIsSavedForTheVerse()
        ' Note files are named book x chapter x verse. Next from Matthew 1:1 leads to Matthew 1:2,
        ' which is book 0, chapter 1, verse 2, hence 0x1x2.
        Dim note As String = Application.StartupPath & "/Notes/0x1x2.rtf"
        File.Delete(note)
        Try
            RunStudyBible(Sub(f)
                              f.BibleBrowser2.btnNext.PerformClick()
                              Pump()
                              f.BibleBrowser2.btnAddNote.PerformClick()
                              Assert.IsTrue(f.BibleBrowser2.panelNotes.Visible, "View notes shows the pane")
                              Type(f.BibleBrowser2.rtfNotes, "hello")
                              Assert.AreEqual("hello", f.BibleBrowser2.rtfNotes.Text, "what is typed stays as typed")
                              ' The first pane shows the same note because both panes are on the
                              ' current verse; TrimEnd allows for a trailing line break in the
                              ' rich text.
                              Assert.AreEqual("hello", f.BibleBrowser1.rtfNotes.Text.TrimEnd())
                              Dim saved As New RichTextBox
                              ' Reading the file back through a fresh RichTextBox shows the note
                              ' was written while typing, with no save command.
                              saved.LoadFile(note)
                              Assert.AreEqual("hello", saved.Text.TrimEnd())
                              f.BibleBrowser2.btnPrevious.PerformClick()
                              Pump()
                              ' Going back to Matthew 1:1, which has no note here, empties the
                              ' pane.
                              Assert.AreEqual("", f.BibleBrowser1.rtfNotes.Text.Trim())
                              f.BibleBrowser2.btnNext.PerformClick()
                              Pump()
                              ' The note is read back from its file when the verse is shown again,
                              ' not kept from before.
                              Assert.AreEqual("hello", f.BibleBrowser1.rtfNotes.Text.TrimEnd(), "coming back loads the note")
                          End Sub)
        Finally
            File.Delete(note)
        End Try
    End Sub

    <Test()> Public Sub NotesWindowListsSavedNotesAndSavesEdits()
        Dim note As String = Application.StartupPath & "/Notes/3x3x16.rtf"
        ' The shipped John 3:16 note is kept as bytes and written back in Finally, because this
        ' test appends to it.
        Dim original() As Byte = File.ReadAllBytes(note)
        Try
            RunStudyBible(Sub(f)
                              ' MenuItem10 opens the Notes window as an owned, modeless form, so
                              ' it is found among the open forms rather than waited for.
                              f.MenuItem10.PerformClick()
                              Dim notes As Study.frmNotes = Application.OpenForms.OfType(Of Study.frmNotes)().Last()
                              Assert.AreSame(f, notes.Owner)
                              Assert.GreaterOrEqual(notes.rtfNotes.Left, notes.treeBible.Right, "the editor lies beside the tree")
                              ' Single needs exactly one top-level John node; its first child is
                              ' the verse of the saved note, shown as chapter:verse.
                              Dim john As TreeNode = notes.treeBible.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "John")
                              Assert.AreEqual("3:16", john.Nodes(0).Text)
                              notes.treeBible.SelectedNode = john.Nodes(0)
                              Assert.AreEqual("God gave his Son for the world.", notes.rtfNotes.Text.TrimEnd())
                              ' The typed text is appended after the existing note and lands in
                              ' the same file, which the next lines read back.
                              Type(notes.rtfNotes, " Amen")
                              Dim saved As New RichTextBox
                              saved.LoadFile(note)
                              StringAssert.StartsWith("God gave his Son for the world.", saved.Text)
                              StringAssert.EndsWith(" Amen", saved.Text.TrimEnd())
                              notes.Close()
                          End Sub)
        Finally
            File.WriteAllBytes(note, original)
        End Try
    End Sub

    <Test()> Public Sub ToolbarButtonsActOnTheirNotes()
        RunStudyBible(Sub(f)
                          Dim pane As RichTextBox = f.BibleBrowser1.rtfNotes
                          f.BibleBrowser1.btnAddNote.PerformClick()
                          ' Setting Text and selecting everything gives the alignment button a
                          ' selection to act on.
                          pane.Text = "centred"
                          pane.SelectAll()
                          ' In a browser's toolbar, ToolBarButton17 centres the text. The Notes
                          ' window uses its own toolbar, where ToolBarButton18 aligns right, so
                          ' each toolbar acts on its own rich text box.
                          Raise(f.BibleBrowser1.toolbarRTF, "OnButtonClick", New ToolBarButtonClickEventArgs(f.BibleBrowser1.ToolBarButton17))
                          Assert.AreEqual(HorizontalAlignment.Center, pane.SelectionAlignment)
                          f.MenuItem10.PerformClick()
                          Dim notes As Study.frmNotes = Application.OpenForms.OfType(Of Study.frmNotes)().Last()
                          notes.rtfNotes.Text = "right"
                          notes.rtfNotes.SelectAll()
                          Raise(notes.toolbarRTF, "OnButtonClick", New ToolBarButtonClickEventArgs(notes.ToolBarButton18))
                          Assert.AreEqual(HorizontalAlignment.Right, notes.rtfNotes.SelectionAlignment)
                          notes.Close()
                      End Sub)
    End Sub

End Class
