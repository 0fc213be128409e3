Imports System.IO
Imports Study = GrkEng_Parallel_Study_Bible

''' <summary>
''' The Greek and English Parallel Study Bible's browsing jobs, on the shipped sample data.
''' </summary>
Public Class StudyBibleTests

    ''' <summary>
    ''' Prefixes of John 3:16 as each pane draws it, used wherever a step should land on the last
    ''' entry of the verse list.
    ''' </summary>
    Private Const TRJohn3v16 As String = "3:16 outwV gar hgaphsen o qeoV ton kosmon wste ton uion autou ton monogenh edwken ina paV"
    Private Const KJVJohn3v16 As String = "3:16 For God so loved the world, that he gave his only begotten Son"

    Private Shared Sub ShowsJohn3v16(ByVal f As Study.frmMDI)
        ' The first pane shows the Greek texts with TR first and the second pane the English texts
        ' with KJV first. The second pane's verse box follows the move as well.
        StringAssert.StartsWith("John 3:16" & vbLf & "TR" & vbLf & TRJohn3v16, f.BibleBrowser1.rtfViewer.Text)
        StringAssert.StartsWith("John 3:16" & vbLf & "KJV" & vbLf & KJVJohn3v16, f.BibleBrowser2.rtfViewer.Text)
        Assert.AreEqual("John 3:16", f.BibleBrowser2.lstVerse.Text)
    End Sub

    <Test()> Public Sub StartLoadsLibraryTreeAndBothPanes()
        ' The splash is built by hand so its label can be watched while ReferenceLibrary loads,
        ' without starting the whole program.
        Dim splash As New Study.frmSplash
        Dim named As New List(Of String)
        ' Recording each text change of Label1 gives the order in which the library loads its
        ' texts.
        AddHandler splash.Label1.TextChanged, Sub() named.Add(splash.Label1.Text)
        ' The constructor loads every text named in the library XML and reports each one on the
        ' splash: three Greek texts, two English texts, then final data.
        Dim library As New Study.ReferenceLibrary(splash, New Study.Library(Application.StartupPath & "\Data\Default.xml"))
        Assert.AreEqual(New String() {"Loading Textus Receptus...", "Loading Westcott-Hort...", "Loading Scrivener...", _
            "Loading King James Version...", "Loading American Standard Version...", "Loading Final Data..."}, named.ToArray(), "the splash names each text")
        ' 1 John in the verse list adds its chapter under 1 John alone, not under John.
        Dim listFile As String = Application.StartupPath & "/Data/ReferenceList.txt"
        ' The shipped verse list is kept so it can be written back in Finally, because the next
        ' line appends a reference to it.
        Dim shipped As String = File.ReadAllText(listFile)
        ' Entries are split on ';', as the file is read below, so the extra reference goes after a
        ' separator.
        File.WriteAllText(listFile, shipped & ";1 John 1:9")
        Try
            RunStudyBible(Sub(f)
                              ' By the time the main window is ready, the splash must no longer be
                              ' visible.
                              Assert.IsFalse(Application.OpenForms.OfType(Of Study.frmSplash)().Any(Function(s) s.Visible), "the splash is gone")
                              StringAssert.StartsWith("Matthew 1:1" & vbLf & "TR" & vbLf & "1:1 BibloV genesewV Ihsou Cristou uiou Dabid uiou Abraam", f.BibleBrowser1.rtfViewer.Text)
                              StringAssert.Contains(vbLf & "WH" & vbLf, f.BibleBrowser1.rtfViewer.Text)
                              StringAssert.StartsWith("Matthew 1:1" & vbLf & "KJV" & vbLf & "1:1 The book of the generation of Jesus Christ", f.BibleBrowser2.rtfViewer.Text)
                              StringAssert.Contains(vbLf & "ASV" & vbLf, f.BibleBrowser2.rtfViewer.Text)
                              Dim list() As String = File.ReadAllText(Application.StartupPath & "/Data/ReferenceList.txt").Split(";"c)
                              ' Both verse boxes list the file's references in file order, the
                              ' added one included.
                              Assert.AreEqual(list, f.BibleBrowser1.lstVerse.Items.Cast(Of String).ToArray())
                              Assert.AreEqual(list, f.BibleBrowser2.lstVerse.Items.Cast(Of String).ToArray())
                              ' There is one top node per book in BooksOfBible, 27 in all.
                              Assert.AreEqual(27, f.treeBible.Nodes.Count)
                              ' Node 3 is John; its chapters come from the list, 1 and 3, each
                              ' shown once.
                              Assert.AreEqual(New String() {"1", "3"}, f.treeBible.Nodes(3).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                              ' Node 22 is 1 John; its only chapter comes from the added
                              ' reference.
                              Assert.AreEqual(New String() {"1"}, f.treeBible.Nodes(22).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                          End Sub)
        Finally
            ' Restoring the file in Finally keeps later tests on the shipped verse list.
            File.WriteAllText(listFile, shipped)
        End Try
    End Sub

    <Test()> Public Sub TreeMovesBothPanes()
        RunStudyBible(Sub(f)
                          ' Selecting a book node goes to chapter 1, verse 1 of that book; the
                          ' chapter node selected below goes to verse 1 of that chapter.
                          f.treeBible.SelectedNode = f.treeBible.Nodes(3)
                          Pump()
                          ' Both panes move, not only one, since GoToReference sets DoUpdate on
                          ' both, as the last test checks.
                          StringAssert.StartsWith("John 1:1" & vbLf & "TR" & vbLf & "1:1 En arch hn o logoV", f.BibleBrowser1.rtfViewer.Text)
                          StringAssert.StartsWith("John 1:1" & vbLf & "KJV" & vbLf & "1:1 In the beginning was the Word", f.BibleBrowser2.rtfViewer.Text)
                          f.treeBible.SelectedNode = f.treeBible.Nodes(1).Nodes(0)
                          Pump()
                          StringAssert.StartsWith("Mark 1:1" & vbLf & "TR" & vbLf & "1:1 Arch tou euaggeliou", f.BibleBrowser1.rtfViewer.Text)
                          StringAssert.StartsWith("Mark 1:1" & vbLf & "KJV" & vbLf & "1:1 The beginning of the gospel", f.BibleBrowser2.rtfViewer.Text)
                      End Sub)
    End Sub

    <Test()> Public Sub VerseBoxMovesBothPanes()
        RunStudyBible(Sub(f)
                          f.BibleBrowser1.lstVerse.Text = "John 3:16"
                          ' Enter in the verse box and cmdGoVerse lead to the same move, and
                          ' either one reaches the other pane.
                          Raise(f.BibleBrowser1.lstVerse, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                          Pump()
                          ShowsJohn3v16(f)
                          f.BibleBrowser2.lstVerse.Text = "Luke 1:1"
                          f.BibleBrowser2.cmdGoVerse.PerformClick()
                          Pump()
                          StringAssert.StartsWith("Luke 1:1" & vbLf & "TR" & vbLf & "1:1 Epeidhper polloi", f.BibleBrowser1.rtfViewer.Text)
                      End Sub)
    End Sub

    <Test()> Public Sub StepButtonsWrapAtBothEnds()
        RunStudyBible(Sub(f)
                          ' Steps go through the entries of the verse list. Previous from Matthew
                          ' 1:1, the first entry, wraps round to the last entry, John 3:16.
                          f.BibleBrowser2.btnPrevious.PerformClick()
                          Pump()
                          ShowsJohn3v16(f)
                          ' Next from the last entry wraps back to the first.
                          f.BibleBrowser2.btnNext.PerformClick()
                          Pump()
                          StringAssert.StartsWith("Matthew 1:1" & vbLf, f.BibleBrowser1.rtfViewer.Text)
                          f.BibleBrowser1.btnNext.PerformClick()
                          Pump()
                          StringAssert.StartsWith("Matthew 1:2" & vbLf & "TR" & vbLf & "1:2 Abraam egennhsen", f.BibleBrowser1.rtfViewer.Text)
                          ' btnLast and btnFirst jump to the ends of the list from wherever the
                          ' pane is.
                          f.BibleBrowser1.btnLast.PerformClick()
                          Pump()
                          ShowsJohn3v16(f)
                          f.BibleBrowser1.btnFirst.PerformClick()
                          Pump()
                          StringAssert.StartsWith("Matthew 1:1" & vbLf & "KJV" & vbLf, f.BibleBrowser2.rtfViewer.Text)
                      End Sub)
    End Sub

    <Test()> Public Sub ReferencesDialogPicksGreekAndEnglishTexts()
        RunStudyBible(Sub(f)
                          Dim pane As Study.BibleBrowser = f.BibleBrowser2
                          Dim before As Study.ReferenceObj = pane.RefObj
                          WhenOpen(Of Study.frmRefs)(Sub() pane.btnReferences.PerformClick(), _
                              Sub(refs)
                                  ' Greek titles come first, then English. English ref i sits at
                                  ' list item GrkBibles.Length + i = 3 + i, so this pane's English
                                  ' refs 0 and 1 show as checked items 3 and 4.
                                  Assert.AreEqual(New Object() {"TR (Greek)", "WH (Greek)", "SCR (Greek)", "KJV (English)", "ASV (English)"}, refs.lstRefs.Items.Cast(Of Object).ToArray())
                                  Assert.AreEqual(New Integer() {3, 4}, refs.lstRefs.CheckedIndices.Cast(Of Integer).ToArray())
                                  refs.btnCancel.PerformClick()
                              End Sub)
                          Assert.AreSame(before, pane.RefObj, "Cancel leaves the pane as it was")
                          WhenOpen(Of Study.frmRefs)(Sub() pane.btnReferences.PerformClick(), _
                              Sub(refs)
                                  ' The checked items become 2 and 4. OK keeps 2 as Greek ref 2
                                  ' (SCR), because 2 < 3, and turns 4 into English ref 4 - 3 = 1
                                  ' (ASV).
                                  refs.lstRefs.SetItemChecked(2, True)
                                  refs.lstRefs.SetItemChecked(3, False)
                                  refs.btnOK.PerformClick()
                              End Sub)
                          Pump()
                          ' Two refs give NumberOfRefs 1, the last index used.
                          Assert.AreEqual(1, pane.RefObj.NumberOfRefs)
                          StringAssert.StartsWith("Matthew 1:1" & vbLf & "SCR" & vbLf, pane.rtfViewer.Text)
                          ' The SCR verse is followed by a line feed, then the ASV title and its
                          ' verse.
                          StringAssert.Contains("BibloV genesewV Ihsou Cristou, uiou Dabid, uiou Abraam." & vbLf & "ASV" & vbLf & "1:1 The book", pane.rtfViewer.Text)
                          StringAssert.DoesNotContain("KJV", pane.rtfViewer.Text)
                      End Sub)
    End Sub

    ''' <summary>
    ''' File > Exit ends the whole process, so it runs in a child process of this runner; the child
    ''' exits 0 only through Exit.
    ''' </summary>
    <Test()> Public Sub ExitEndsTheProgram()
        ' The runner's own assembly is started again under mono with "--child ExitChild", so the
        ' exit cannot end the test runner itself.
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(StudyBibleTests).Assembly.Location & """ --child ExitChild") With {.UseShellExecute = False})
        ' WaitForExit returns False after 60 seconds, so a child that hangs fails the test instead
        ' of blocking the run.
        Assert.IsTrue(child.WaitForExit(60000), "the program ended")
        Assert.AreEqual(0, child.ExitCode)
    End Sub

    Public Shared Function ExitChild() As Integer
        RunStudyBible(Sub(f)
                          f.MenuItem14.PerformClick()
                          ' This line is reached only if MenuItem14 did not end the process; exit
                          ' code 3 then fails the parent's check.
                          Environment.Exit(3)
                      End Sub)
        ' Returned only if RunStudyBible comes back without either exit, which gives 4.
        Return 4
    End Function

    <Test()> Public Sub ButtonTipShowsInBottomBar()
        RunStudyBible(Sub(f)
                          ' OnMouseEnter is raised directly because no real pointer moves here;
                          ' each button writes its own tip into lblTip.
                          Raise(f.BibleBrowser1.btnFirst, "OnMouseEnter", EventArgs.Empty)
                          Assert.AreEqual("Go to first reference", f.BibleBrowser1.lblTip.Text)
                          Raise(f.BibleBrowser1.btnReferences, "OnMouseEnter", EventArgs.Empty)
                          Assert.AreEqual("Select References", f.BibleBrowser1.lblTip.Text)
                      End Sub)
    End Sub

    ''' <summary>
    ''' Mono starts an address that names a program on PATH, so a script at
    ''' &lt;folder&gt;/http://www.publisher.example (and one for the other link) writes down each start.
    ''' </summary>
    <Test()> Public Sub SplashLinksOpenTheirAddresses()
        ' A folder named after this process's id keeps two runs from sharing the same scripts.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "links" & Process.GetCurrentProcess().Id)
        Dim opened As String = Path.Combine(bin, "opened")
        ' The "http:" folder makes each script's path end in its link text, so starting the link
        ' runs the script.
        Directory.CreateDirectory(Path.Combine(bin, "http:"))
        For Each site As String In New String() {"www.publisher.example", "www.ministry.example"}
            ' Each script appends its own path ($0) to the opened file, one line per start.
            File.WriteAllText(Path.Combine(bin, "http:/" & site), "#!/bin/sh" & vbLf & "echo ""$0"" >> """ & opened & """" & vbLf)
            ' The scripts must be executable, or the start cannot run them.
            Process.Start("chmod", "+x """ & Path.Combine(bin, "http:/" & site) & """").WaitForExit()
        Next
        ' The temp folder goes first on PATH so the link resolves to the script.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Dim splash As New Study.frmSplash
        Raise(splash.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(splash.LinkLabel1.Links(0)))
        Raise(splash.LinkLabel2, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(splash.LinkLabel2.Links(0)))
        ' Link starts are not waited on, so the test polls every 50 ms, for up to 10 seconds,
        ' until both lines are there.
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until (File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2) OrElse Date.Now > until
            Threading.Thread.Sleep(50)
        Loop
        ' AreEquivalent ignores order, because the two starts may finish in either order.
        CollectionAssert.AreEquivalent(New String() {bin & "/http://www.publisher.example", bin & "/http://www.ministry.example"}, File.ReadAllLines(opened))
    End Sub

    <Test()> Public Sub GoToReferenceReadsBookChapterAndVerse()
        Dim f As New Study.frmMDI
        ' The parsed book is the index into BooksOfBible, so John is 3; chapter and verse are kept
        ' as written.
        Study.Main.GoToReference("John 3:16", f, 0)
        Assert.AreEqual(New Integer() {3, 3, 16}, New Integer() {Study.Main.CBook, Study.Main.CChapter, Study.Main.CVerse})
        Assert.IsTrue(f.BibleBrowser1.DoUpdate AndAlso f.BibleBrowser2.DoUpdate, "both panes redraw")
        ' "1 John" must not be read as John: the parse gives 22, not 3.
        Study.Main.GoToReference("1 John 1:9", f, 0)
        Assert.AreEqual(New Integer() {22, 1, 9}, New Integer() {Study.Main.CBook, Study.Main.CChapter, Study.Main.CVerse})
        ' Text that does not parse falls back to 0, 1, 1, which is Matthew 1:2's neighbour Matthew
        ' 1:1.
        Study.Main.GoToReference("nonsense", f, 0)
        Assert.AreEqual(New Integer() {0, 1, 1}, New Integer() {Study.Main.CBook, Study.Main.CChapter, Study.Main.CVerse})
    End Sub

    ''' <summary>
    ''' Matthew 1:2 of the TR spreads over two lines and carries numbers of more than one digit.
    ''' </summary>
    <Test()> Public Sub GreekBodyTextDropsStrongsNumbersAndParsing()
        Const Matthew1v2 As String = "1:2 Abraam egennhsen ton Isaak Isaak de egennhsen ton Iakwb Iakwb de egennhsen ton Ioudan kai touV adelfouV autou \par"
        Dim library As New Study.Library(Application.StartupPath & "\Data\Default.xml")
        ' WriteCode reads the shared ReferenceLib and the current reference from Main, so both are
        ' set before it runs.
        Study.Main.ReferenceLib = New Study.ReferenceLibrary(New Study.frmSplash, library)
        ' Book 0, chapter 1, verse 2 is Matthew 1:2.
        Study.Main.UpdateRef(0, 1, 2, New Study.frmMDI, 0, 0)
        Dim refs As New Study.ReferenceObj
        ' NumberOfRefs 0 means one ref. Refs(0) stays 0, the first Greek text in the study bible's
        ' list, labelled TR in the output.
        refs.NumberOfRefs = 0
        ' The title is written in font 0 and the verse in font 1, after a line break.
        StringAssert.Contains("\f0 TR\f1\line " & Matthew1v2, New Study.CodeWriter().WriteCode(refs))
        ' Shown numbers and parsing codes keep the space after each number.
        Const Shown As String = "1:2 Abraam 11 N-PRI egennhsen 1080 V-AAI-3S ton 3588 T-ASM Isaak"
        ' Both switches are shared module fields that WriteCode reads, so setting them affects
        ' every later write in this process.
        Study.Main.GreekNumbers = True
        Study.Main.Parsing = True
        StringAssert.Contains(Shown, New Study.CodeWriter().WriteCode(refs))
        ' The comparison program has its own Main, ReferenceLib and switches, so the same checks
        ' are repeated through its BibleBrowser.
        Greek_Comparison_Bible.Main.ReferenceLib = New Greek_Comparison_Bible.ReferenceLibrary
        Greek_Comparison_Bible.Main.UpdateRef(0, 1, 2, New Greek_Comparison_Bible.frmMDI)
        Dim comparisonRefs As New Greek_Comparison_Bible.ReferenceObj
        comparisonRefs.NumberOfRefs = 0
        ' Refs(0) = 1 picks TR, the second title in this program's Greek list after SCR.
        comparisonRefs.Refs(0) = 1
        StringAssert.Contains("\f0 TR\f1\line " & Matthew1v2, New Greek_Comparison_Bible.BibleBrowser().WriteCode(Greek_Comparison_Bible.frmBrowser.BrowserLanguageStyle.Greek, comparisonRefs))
        Greek_Comparison_Bible.Main.GreekNumbers = True
        Greek_Comparison_Bible.Main.Parsing = True
        Dim shownText As String = New Greek_Comparison_Bible.BibleBrowser().WriteCode(Greek_Comparison_Bible.frmBrowser.BrowserLanguageStyle.Greek, comparisonRefs)
        ' The switches are reset before the assert, so a failure cannot leave them on for later
        ' tests in this process.
        Greek_Comparison_Bible.Main.GreekNumbers = False
        Greek_Comparison_Bible.Main.Parsing = False
        StringAssert.Contains(Shown, shownText)
    End Sub

End Class
