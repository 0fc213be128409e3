''' <summary>
''' Shows Bible text as RTF built by BibleBrowser from the current references and language style. It
''' also lets the user pick references or jump to a typed verse. The reference dialog only sets
''' DoUpdate, and Timer1's tick redraws the viewer when that flag is set, then clears it. Typed
''' references are parsed into book, chapter and verse and handed to UpdateRef together with the
''' parent MDI form.
''' </summary>
Public Class frmBrowser
    Public Enum BrowserLanguageStyle
        Greek
        English
    End Enum

    Public RefObj As New ReferenceObj
    Public LanguageStyle As BrowserLanguageStyle
    Dim BB As New BibleBrowser
    Public DoUpdate As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Sub UpdateViewer()
        rtfViewer.Rtf = BB.WriteCode(LanguageStyle, RefObj)
    End Sub
    ''' <summary>
    ''' On OK, takes back the dialog's reference set and language, then flags a redraw for the next
    ''' timer tick.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim RefSel As New frmRefs
        RefSel.RefObj = RefObj
        RefSel.LanguageStyle = LanguageStyle
        If RefSel.ShowDialog = DialogResult.OK Then
            RefObj = RefSel.RefObj
            LanguageStyle = RefSel.LanguageStyle
            DoUpdate = True
        End If
        RefSel.Dispose()
    End Sub

    Private Sub frmBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If DoUpdate = True Then
            UpdateViewer()
            DoUpdate = False
        End If
    End Sub

    ''' <summary>
    ''' For "1 John 2:3" the text starts with a digit, so the book is "1 John" and Words(2) gives
    ''' chapter 2, verse 3. For "John 3:16", Words(1) is used instead.
    ''' </summary>
    Private Sub GoToReference()
        On Error Resume Next
        Dim Words() As String
        Dim ChpAVerse() As String
        Dim BookID As Integer
        Dim Verse, Chapter As Integer
        Dim BookRef As String
        Dim i As Integer
        Dim Splitter() As Char = {" "c}
        If Char.IsNumber(lstVerse.Text.Chars(0)) Then
            Words = lstVerse.Text.Split(Splitter)
            BookRef = Words(0) & " " & Words(1)
        Else
            Words = lstVerse.Text.Split(Splitter)
            BookRef = Words(0)
        End If
        ''Find out the bookID
        For i = 0 To BooksOfBible.Length - 1
            ' Takes the first entry containing BookRef, ignoring case; if none matches, BookID
            ' stays 0.
            If InStr(BooksOfBible(i), BookRef, CompareMethod.Text) <> 0 Then
                BookID = i
                Exit For
            End If
        Next
        Dim Splitter2() As Char = {":"c}

        If Char.IsNumber(lstVerse.Text.Chars(0)) Then
            ChpAVerse = Words(2).Split(Splitter2)
        Else
            ChpAVerse = Words(1).Split(Splitter2)
        End If
        Chapter = CInt(ChpAVerse(0))
        Verse = CInt(ChpAVerse(1))
        ' Raises zero or negative values, including the 0 left by a failed conversion, to 1.
        If Verse <= 0 Then Verse = 1
        If Chapter <= 0 Then Chapter = 1
        UpdateRef(BookID, Chapter, Verse, CType(MdiParent, frmMDI))

    End Sub

    ''' <summary>
    ''' Enter in lstVerse acts the same as clicking cmdGoVerse.
    ''' </summary>
    Private Sub lstVerse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstVerse.KeyDown
        If e.KeyCode = Keys.Enter Then
            GoToReference()
        End If
    End Sub

    Private Sub cmdGoVerse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoVerse.Click
        GoToReference()
    End Sub
End Class
