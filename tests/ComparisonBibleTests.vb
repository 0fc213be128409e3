Imports Comparison = Greek_Comparison_Bible

''' <summary>
''' The Greek Comparison Bible's jobs, on the shipped sample texts.
''' </summary>
Public Class ComparisonBibleTests

    ''' <summary>
    ''' Each constant is the start of a verse line as a viewer draws it, chapter:verse first; the
    ''' asserts match on a prefix, so the rest of the verse is not pinned down.
    ''' </summary>
    Private Const TRMatthew1v1 As String = "1:1 BibloV genesewV Ihsou Cristou uiou Dabid uiou Abraam"
    ''' <summary>
    ''' Used both whole and with its "3:16 " prefix cut off, where only the words must match.
    ''' </summary>
    Private Const KJVJohn3v16 As String = "3:16 For God so loved the world, that he gave his only begotten Son"

    ''' <summary>
    ''' Starts the program through My.Application, as its exe does, and runs act on its main window
    ''' once both browser windows show a verse.
    ''' </summary>
    Private Shared Sub RunComparisonBible(ByVal act As Action(Of Comparison.frmMDI, Comparison.frmBrowser, Comparison.frmBrowser))
        ' The ready check needs two children and text in the second viewer. Checking only the
        ' count could let act run before the English browser has drawn, and every assert on
        ' rtfViewer would then see an empty box.
        WhenOpen(Of Comparison.frmMDI)(Sub() Comparison.My.MyApplication.Main(New String() {}), _
            Sub(f)
                act(f, CType(f.MdiChildren(0), Comparison.frmBrowser), CType(f.MdiChildren(1), Comparison.frmBrowser))
                ' Closing the main window inside the handler means each run leaves no main window
                ' behind for the next test that starts the program.
                f.Close()
            End Sub, _
            Function(f) f.MdiChildren.Length = 2 AndAlso CType(f.MdiChildren(1), Comparison.frmBrowser).rtfViewer.Text <> "")
    End Sub

    Private Shared Sub GoToVerse(ByVal browser As Comparison.frmBrowser, ByVal reference As String)
        browser.lstVerse.Text = reference
        ' Enter reaches the verse box through its protected OnKeyDown rather than as a real key
        ' press, so the reference must already be in the box's Text.
        Raise(browser.lstVerse, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Pump()
    End Sub

    <Test()> Public Sub StartShowsGreekAndEnglishWindowsAtMatthew1v1()
        RunComparisonBible(Sub(f, greek, english)
                               Assert.IsNull(Comparison.Progress.fProg, "the progress window is closed")
                               Assert.AreEqual(Comparison.frmBrowser.BrowserLanguageStyle.Greek, greek.LanguageStyle)
                               ' The viewer text is the heading, then for each chosen translation
                               ' its title and its verse, joined by line feeds. SCR comes first
                               ' because the Greek browser starts with list indices 0 and 1
                               ' checked, as the references dialog test shows.
                               StringAssert.StartsWith("Matthew 1:1" & vbLf & "SCR" & vbLf, greek.rtfViewer.Text)
                               StringAssert.Contains(vbLf & "TR" & vbLf & TRMatthew1v1, greek.rtfViewer.Text)
                               StringAssert.StartsWith("Matthew 1:1" & vbLf & "ASV" & vbLf & "1:1 The book of the generation", english.rtfViewer.Text)
                               StringAssert.Contains(vbLf & "KJV" & vbLf, english.rtfViewer.Text)
                               Assert.Less(greek.Left, english.Left, "side by side")
                           End Sub)
    End Sub

    <Test()> Public Sub TypedReferenceMovesEveryWindow()
        RunComparisonBible(Sub(f, greek, english)
                               GoToVerse(greek, "John 3:16")
                               StringAssert.Contains("3:16 outwV gar hgaphsen o qeoV ton kosmon", greek.rtfViewer.Text)
                               StringAssert.Contains(KJVJohn3v16, english.rtfViewer.Text)
                               english.lstVerse.Text = "1 John 1:9"
                               english.cmdGoVerse.PerformClick()
                               Pump()
                               StringAssert.Contains("1:9 If we confess our sins, he is faithful and just", english.rtfViewer.Text)
                               ' Moving the English browser also moves the Greek one, because
                               ' UpdateRef flags every frmBrowser child. None of the Greek texts
                               ' has 1 John 1:9, so only the heading remains.
                               Assert.AreEqual("1 John 1:9", greek.rtfViewer.Text.Trim(), "a verse the Greek texts lack shows only its heading")
                               GoToVerse(english, "nonsense")
                               ' A reference that does not parse falls back to book 0, chapter 1,
                               ' verse 1, which is Matthew 1:1 in BooksOfBible.
                               StringAssert.StartsWith("Matthew 1:1" & vbLf, english.rtfViewer.Text, "a malformed reference goes to Matthew 1:1")
                           End Sub)
    End Sub

    <Test()> Public Sub ReferencesDialogPicksLanguageAndTranslations()
        RunComparisonBible(Sub(f, greek, english)
                               ' This checks identity, not equality: frmRefs builds a new
                               ' ReferenceObj only in OK, so after Cancel the browser must hold
                               ' this very object.
                               Dim before As Comparison.ReferenceObj = greek.RefObj
                               WhenOpen(Of Comparison.frmRefs)(Sub() greek.Button1.PerformClick(), _
                                   Sub(refs)
                                       Assert.AreEqual(New Object() {"SCR", "TR", "WH"}, refs.lstRefs.Items.Cast(Of Object).ToArray())
                                       ' Indices 0 and 1 are checked because the Greek browser's
                                       ' RefObj holds them; the Greek titles carry no language
                                       ' suffix.
                                       Assert.AreEqual(New Integer() {0, 1}, refs.lstRefs.CheckedIndices.Cast(Of Integer).ToArray())
                                       refs.btnCancel.PerformClick()
                                   End Sub)
                               Assert.AreSame(before, greek.RefObj, "Cancel leaves the browser as it was")
                               WhenOpen(Of Comparison.frmRefs)(Sub() greek.Button1.PerformClick(), _
                                   Sub(refs)
                                       ' Switching to English refills the list from EngBibles
                                       ' through CheckedChanged and checks the same indices 0 and
                                       ' 1 again. Unchecking 0 leaves only index 1, which the
                                       ' asserts below show is KJV.
                                       refs.optEnglish.Checked = True
                                       refs.lstRefs.SetItemChecked(0, False)
                                       refs.btnOK.PerformClick()
                                   End Sub)
                               Pump()
                               ' One checked item gives CheckedIndices.Count = 1, so NumberOfRefs
                               ' is 1 - 1 = 0 and Refs(0) holds list index 1.
                               Assert.AreEqual(0, greek.RefObj.NumberOfRefs)
                               Assert.AreEqual(1, greek.RefObj.Refs(0))
                               ' The Greek window now shows English text because OK also set its
                               ' LanguageStyle from the option buttons.
                               StringAssert.StartsWith("Matthew 1:1" & vbLf & "KJV" & vbLf & "1:1 The book", greek.rtfViewer.Text)
                               StringAssert.DoesNotContain("ASV", greek.rtfViewer.Text)
                           End Sub)
    End Sub

    <Test()> Public Sub FileNewOpensAnotherBrowserWindow()
        RunComparisonBible(Sub(f, greek, english)
                               f.MenuItem5.PerformClick()
                               ' The new browser is added as the third MDI child and starts in
                               ' English.
                               Assert.AreEqual(3, f.MdiChildren.Length)
                               Dim added As Comparison.frmBrowser = CType(f.MdiChildren(2), Comparison.frmBrowser)
                               Assert.AreEqual(Comparison.frmBrowser.BrowserLanguageStyle.English, added.LanguageStyle)
                               GoToVerse(added, "John 3:16")
                               ' The Greek window's check shows that a move made in the new window
                               ' reaches the older browsers too.
                               StringAssert.Contains(KJVJohn3v16.Replace("3:16 ", ""), added.rtfViewer.Text)
                               StringAssert.Contains("3:16 outwV gar", greek.rtfViewer.Text)
                           End Sub)
    End Sub

End Class
