''' <summary>
''' This form shows the current set of references as RTF in rtfViewer and a per-verse notes file in
''' rtfNotes. The verse box, the Go button, the Enter key and the first, previous, next and last
''' buttons all end in GoToReference, which parses the "Book Chapter:Verse" text in lstVerse and
''' hands the numbers to UpdateRef. Redrawing is deferred: code sets DoUpdate, and the next Timer1
''' tick writes CBook, CChapter and CVerse back into lstVerse, calls UpdateViewer and clears the
''' flag. The references dialog edits RefObj and requests a redraw only when closed with OK.
''' Mouse-enter handlers show the hovered control's Tag in lblTip.
''' </summary>
Public Class BibleBrowser
    Public RefObj As New ReferenceObj 'Object holding current dissected references to browser
    Dim cw As New CodeWriter 'Object to code references for viewing
    ''' <summary>
    ''' Set True to ask for one redraw on the next Timer1 tick; the tick sets it back to False, so
    ''' one request gives one refresh.
    ''' </summary>
    Public DoUpdate As Boolean = False 'Reference update is triggered only when the timer is flagged
    Public Const cmboSetIndex As Integer = 0  'Combo Sethead on Textview window

    Public Sub UpdateViewer() 'This displays the current selection of references
        ' Any failing statement is skipped and the rest still run, so a failed note load still
        ' leaves the new viewer text in place.
        On Error Resume Next
        rtfViewer.Rtf = cw.WriteCode(RefObj) '' New updates to RTB Display
        ' One notes file per verse, named from the current position; book 1, chapter 3, verse 16
        ' gives Notes\1x3x16.rtf under the startup folder, and when no such file exists the pane
        ' is cleared so the previous verse's notes do not linger.
        Dim textname As String = Application.StartupPath & "\Notes\" & CBook & "x" & CChapter & "x" & CVerse & ".rtf"
        If System.IO.File.Exists(textname) Then ' Load Notes into Notes Pane for current verses
            rtfNotes.LoadFile(textname)
        Else
            rtfNotes.Clear()
        End If


    End Sub
    Private Sub BibleBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '======================================================================================================
        ' not implemented
        '======================================================================================================
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '======================================================================================================
        ' This timer just updates the view when the timer flag has been set 
        '======================================================================================================
        If DoUpdate Then
            ' Writes the position back in the same "Book Chapter:Verse" form that GoToReference
            ' parses, for example "John 3:16".
            lstVerse.Text = BooksOfBible(CBook) & " " & CChapter & ":" & CVerse
            UpdateViewer()
            DoUpdate = False
        End If

    End Sub
    Private Sub GoToReference()
        On Error Resume Next
        Dim Book As Integer
        Dim Chapter As Integer
        Dim Verse As Integer ' verse to jump to
        Dim BookRef As String
        Dim Words As String()
        Dim ChapterVerse As String()
        Dim LoopVar As Integer
        ' A book name that starts with a digit holds a space, so it takes two words and
        ' chapter:verse is the third; "1 John 2:5" gives BookRef "1 John" and Words(2) "2:5".
        If Char.IsNumber(lstVerse.Text.Chars(0)) = True Then
            Words = Split(lstVerse.Text, " ")
            BookRef = Words(0) & " " & Words(1)
        Else
            Words = Split(lstVerse.Text, " ")
            BookRef = Words(0)
        End If

        ' Takes the first book whose name contains BookRef, ignoring case, so a partial name also
        ' matches; if none matches, Book stays 0.
        For LoopVar = 0 To UBound(BooksOfBible)
            If InStr(BooksOfBible(LoopVar), BookRef, CompareMethod.Text) Then
                Book = LoopVar
                Exit For
            End If
        Next
        If Char.IsNumber(lstVerse.Text.Chars(0)) = True Then
            ChapterVerse = Split(Words(2), ":")
        Else
            ChapterVerse = Split(Words(1), ":")
        End If
        ' Text with no colon, such as "John 3", makes ChapterVerse(1) fail; the error is skipped,
        ' Verse stays 0 and is clamped to 1 below, giving chapter 3, verse 1.
        Chapter = ChapterVerse(0)
        Verse = ChapterVerse(1)
        If Verse <= 0 Then Verse = 1
        If Chapter <= 0 Then Chapter = 1
        UpdateRef(Book, Chapter, Verse, Me.ParentForm, 0, 0)

    End Sub
    Private Sub lstVerse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstVerse.KeyDown
        If e.KeyCode = Keys.Enter Then
            GoToReference()
        End If
    End Sub

    Private Sub cmdGoVerse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoVerse.Click
        GoToReference()

    End Sub

    Private Sub lstVerse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVerse.SelectedIndexChanged
    End Sub

    Private Sub VerseScroll_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        GoToReference()

    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' Selecting an item puts its text in lstVerse, which GoToReference then parses.
        lstVerse.SelectedIndex = 0
        GoToReference()


    End Sub


    Private Sub btnEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditor.Click
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' FindString gives the first item starting with the current text, or -1 when none does;
        ' index 0 and -1 both wrap to the last item.
        Dim i As Integer = lstVerse.FindString(lstVerse.Text)
        If i > 0 Then
            i = i - 1
        Else
            i = lstVerse.Items.Count - 1
        End If
        lstVerse.SelectedIndex = i
        GoToReference()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' At the last item, or when FindString returns -1, this wraps to the first item.
        Dim i As Integer = lstVerse.FindString(lstVerse.Text)
        If i < lstVerse.Items.Count - 1 Then
            i = i + 1
        Else
            i = 0
        End If
        lstVerse.SelectedIndex = i
        GoToReference()

    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        lstVerse.SelectedIndex = lstVerse.Items.Count - 1
        GoToReference()

    End Sub

    Private Sub btnReferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReferences.Click
        Dim RefSel As New frmRefs
        ' The dialog starts from this form's RefObj; only on OK is its result taken back and a
        ' redraw flagged, and the dialog is disposed either way because a form shown with
        ' ShowDialog is not disposed on close.
        RefSel.RefObj = RefObj
        If RefSel.ShowDialog() = DialogResult.OK Then
            RefObj = RefSel.RefObj
            DoUpdate = True
        End If
        RefSel.Dispose()
    End Sub

    Private Sub btnAddNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNote.Click
        ' Toggles the notes panel between shown and hidden.
        If panelNotes.Visible = True Then
            panelNotes.Visible = False
        Else
            panelNotes.Visible = True
        End If
    End Sub

    Private Sub rtfNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfNotes.TextChanged
        ' Every text change is passed on, including the change raised when UpdateViewer loads a
        ' notes file or clears the pane.
        UpdateNotes(rtfNotes, Me.ParentForm)
    End Sub

    Private Sub toolbarRTF_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles toolbarRTF.ButtonClick
        RtfToolbarCommand(rtfNotes, e.Button)
    End Sub

    Private Sub btnFirst_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.MouseEnter
        Try
            ' Tag is read late-bound from the sender; if the read or assignment fails, the empty
            ' Catch leaves lblTip as it was.
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLast_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPrevious_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnReferences_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReferences.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdGoVerse_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoVerse.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEditor_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditor.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAddNote_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNote.MouseEnter
        Try
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rtfViewer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtfViewer.TextChanged

    End Sub

    Private Sub rtfViewer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfViewer.MouseEnter
        Try
            ' Same tip behaviour as the buttons, for the viewer pane.
            lblTip.Text = sender.tag
        Catch ex As Exception
        End Try
    End Sub
End Class
