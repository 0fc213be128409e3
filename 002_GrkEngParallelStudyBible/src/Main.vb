Imports system.Drawing
Imports system.Data
Imports system.Windows.Forms

Module Main

    ''' <summary>
    ''' The array index is the book number used by UpdateRef, GoToReference and the tree order.
    ''' </summary>
    Public BooksOfBible() As String = New String() {"Matthew", "Mark", "Luke", "John", "Acts", "Romans", _
    "1 Corinthians", "2 Corinthians", "Galatians", "Ephesians", "Philippians", "Colossians", "1 Thessalonians", _
    "2 Thessalonians", "1 Timothy", "2 Timothy", "Titus", "Philemon", "Hebrews", "James", "1 Peter", "2 Peter", _
    "1 John", "2 John", "3 John", "Jude", "Revelation"}

    Public ReferenceLib As ReferenceLibrary
    Public CBook, CChapter, CVerse As Integer  'for general access
    Public GreekNumbers As Boolean
    Public Parsing As Boolean

    ''' <summary>
    ''' The splash is painted before the blocking loads. InitLibrary must run before
    ''' ReferenceLibrary, which reads f.DataLib.
    ''' </summary>
    <STAThread()> _
    Public Function main() As Integer
        Dim f As New frmMDI
        Dim x As Integer 'general loop var
        Dim sp As New frmSplash()
        sp.Show()
        Application.DoEvents()
        f.InitLibrary()
        ReferenceLib = New ReferenceLibrary(sp, f.DataLib)

        LoadLangList(Application.StartupPath & "\Data\Languages.txt")

        f.BibleBrowser1.RefObj.NumberOfRefs = 1
        f.BibleBrowser1.RefObj.Refs(0) = 0
        f.BibleBrowser1.RefObj.Refs(1) = 1
        ' Browser 1 shows Greek and browser 2 English; slots 0 and 1 are both set.
        f.BibleBrowser1.RefObj.RefLang(0) = ReferenceObj.BrowserLanguageStyle.Greek
        f.BibleBrowser1.RefObj.RefLang(1) = ReferenceObj.BrowserLanguageStyle.Greek

        f.BibleBrowser2.RefObj.NumberOfRefs = 1
        f.BibleBrowser2.RefObj.Refs(0) = 0
        f.BibleBrowser2.RefObj.Refs(1) = 1
        f.BibleBrowser2.RefObj.RefLang(0) = ReferenceObj.BrowserLanguageStyle.English
        f.BibleBrowser2.RefObj.RefLang(1) = ReferenceObj.BrowserLanguageStyle.English

        For x = 0 To ReferenceLib.ScriptureVerses.Length - 1
            f.BibleBrowser1.lstVerse.Items.Add(ReferenceLib.ScriptureVerses(x))
            f.BibleBrowser2.lstVerse.Items.Add(ReferenceLib.ScriptureVerses(x))
        Next

        'initialize main window
        UpdateRef(0, 1, 1, f, 0, 0)

        'load Scripture ref for browsing tree
        Dim BookNode As TreeNode
        Dim chnum As Integer
        Dim loadspl(0) As Char
        Dim loadline() As String
        loadspl(0) = ":"
        ' A verse belongs to a book when it starts with the name, so "1 John 1:9" is not John's.
        ' "Romans 8:28" becomes "8:28", so the chapter is 8. A child node is added whenever the
        ' chapter changes, so the list must be grouped by chapter.
        For Each book As String In BooksOfBible
            BookNode = New TreeNode(book, 0, 1)
            chnum = 0
            For Each verse As String In ReferenceLib.ScriptureVerses
                If InStr(verse, book, CompareMethod.Text) = 1 Then
                    verse = verse.Replace(book, "")
                    verse = verse.Replace(" ", "")
                    loadline = verse.Split(loadspl)
                    If CInt(loadline(0)) <> chnum Then
                        chnum = CInt(loadline(0))
                        BookNode.Nodes.Add(CStr(chnum))
                    End If
                End If
            Next
            f.treeBible.Nodes.Add(BookNode)
            BookNode = Nothing
        Next
        f.cmboSet.SelectedIndex = 0
        sp.Hide()
        sp = Nothing
        ' Blocks until the main window closes; 0 is the exit code.
        f.ShowDialog()
        Return 0
    End Function

    ''' <summary>
    ''' Book is an index into BooksOfBible; chapter and verse start at 1.
    ''' </summary>
    Public Sub UpdateRef(ByVal book As Integer, ByVal chap As Integer, ByVal vrs As Integer, ByVal f As frmMDI, ByVal i As Integer, ByVal SetNumber As Integer)
        On Error Resume Next
        GreekNumbers = False
        Parsing = False
        CBook = book
        CChapter = chap
        CVerse = vrs
        VerseIndex = i

        f.BibleBrowser1.DoUpdate = True
        f.BibleBrowser2.DoUpdate = True

    End Sub
    Public VerseIndex As Integer

    ''' <summary>
    ''' Copies the typed pane's notes into the other pane, then saves them to
    ''' Notes\&lt;book&gt;x&lt;chapter&gt;x&lt;verse&gt;.rtf using the last UpdateRef position, e.g.
    ''' 0x1x1.rtf. A missing Notes folder makes SaveFile fail silently under On Error Resume Next.
    ''' </summary>
    Public Sub UpdateNotes(ByVal rtfNotes As RichTextBox, ByVal f As frmMDI)
        On Error Resume Next
        ' Only what is typed is copied and saved, not a pane that is loaded or cleared; and the
        ' copy raises the other pane's TextChanged, which must not copy back.
        If NotesCopying Or Not rtfNotes.Modified Then Exit Sub
        NotesCopying = True
        If rtfNotes IsNot f.BibleBrowser1.rtfNotes Then f.BibleBrowser1.rtfNotes.Rtf = rtfNotes.Rtf
        If rtfNotes IsNot f.BibleBrowser2.rtfNotes Then f.BibleBrowser2.rtfNotes.Rtf = rtfNotes.Rtf
        NotesCopying = False

        'save to file
        rtfNotes.SaveFile(Application.StartupPath & "\Notes\" & CBook & "x" & CChapter & "x" & CVerse & ".rtf")

    End Sub
    Private NotesCopying As Boolean

    ''' <summary>
    ''' Does what a notes toolbar button's tip says on its RichTextBox; the notes pane and the
    ''' Notes window share it. Buttons without a tip do nothing.
    ''' </summary>
    Public Sub RtfToolbarCommand(ByVal rtf As RichTextBox, ByVal button As ToolBarButton)
        Select Case button.ToolTipText
            Case "Copy"
                rtf.Copy()
            Case "Cut"
                rtf.Cut()
            Case "Paste"
                rtf.Paste()
            Case "Undo"
                rtf.Undo()
            Case "Redo"
                rtf.Redo()
            Case "Font"
                Dim fd As New FontDialog
                fd.Font = rtf.SelectionFont
                If fd.ShowDialog() = DialogResult.OK Then rtf.SelectionFont = fd.Font
            Case "Left"
                rtf.SelectionAlignment = HorizontalAlignment.Left
            Case "Center"
                rtf.SelectionAlignment = HorizontalAlignment.Center
            Case "Right"
                rtf.SelectionAlignment = HorizontalAlignment.Right
        End Select
    End Sub

    ''' <summary>
    ''' "1 Corinthians 13:4" gives book "1 Corinthians", chapter 13 and verse 4; "John 3:16"
    ''' takes the name from one word. An unmatched book stays 0, Matthew. Unparsable or
    ''' non-positive numbers end up as 1.
    ''' </summary>
    Public Sub GoToReference(ByVal verseText As String, ByVal frm As frmMDI, ByVal SetNumber As Integer)
        On Error Resume Next
        'Convert verse string into coordinates and call updateref()
        Dim spl() As String
        Dim spl2() As String
        Dim bookNum As Integer
        Dim loadstr As String
        If Char.IsNumber(verseText.Chars(0)) Then
            spl = verseText.Split(" ")
            loadstr = spl(0) & " " & spl(1)
        Else
            spl = verseText.Split(" ")
            loadstr = spl(0)
        End If

        Dim x As Integer
        For x = 0 To BooksOfBible.Length - 1
            If InStr(BooksOfBible(x), loadstr, CompareMethod.Text) Then
                bookNum = x
                Exit For
            End If
        Next

        Dim cChap, verseNum As Integer
        Dim tempchar(0) As Char
        tempchar(0) = ":"
        If Char.IsNumber(verseText.Chars(0)) Then
            spl2 = spl(2).Split(tempchar)
        Else
            spl2 = spl(1).Split(tempchar)
        End If
        cChap = CInt(spl2(0))
        verseNum = CInt(spl2(1))
        If verseNum <= 0 Then verseNum = 1
        If cChap <= 0 Then cChap = 1
        UpdateRef(bookNum, cChap, verseNum, frm, 0, SetNumber)

    End Sub

End Module
