' Search dialog: on load it fills the language list, the "find in" choices and the range presets
' from the program's Data and References folders. Choosing a preset loads its text into the range
' code box, while "Custom" leaves that box as it is. The basic search scans every English Bible in
' ReferenceLib, fills a new results window and then closes this dialog.
Partial Class frmSearch

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load language & references files

        Languages.FillList(Me.lstLanguages)

        Dim strBibles As String()
        Dim strComms As String()
        Dim strRefs As String()
        Dim strRanges As String()
        Dim I As Integer

        ' Only the name without ".xml" is listed, e.g. "...\Data\KJV.xml" becomes "KJV".
        strBibles = System.IO.Directory.GetFiles(Application.StartupPath & "\Data\", "*.xml")
        Dim intLoop As Integer
        For intLoop = 0 To strBibles.Length - 1
            strBibles(intLoop) = IO.Path.GetFileName(strBibles(intLoop))
            strBibles(intLoop) = strBibles(intLoop).Replace(".xml", "")
        Next

        ' No pattern here, so every file is taken; only ".txt" is stripped and other extensions
        ' stay visible.
        strComms = System.IO.Directory.GetFiles(Application.StartupPath & "\References\")
        For intLoop = 0 To strComms.Length - 1
            strComms(intLoop) = IO.Path.GetFileName(strComms(intLoop))
            strComms(intLoop) = strComms(intLoop).Replace(".txt", "")
        Next

        ' Each subfolder of References is also offered, by folder name only.
        strRefs = System.IO.Directory.GetDirectories(Application.StartupPath & "\References\")
        For intLoop = 0 To strRefs.Length - 1
            strRefs(intLoop) = IO.Path.GetFileName(strRefs(intLoop))
        Next

        cmboFindIn.Items.Clear()

        cmboFindIn.Items.AddRange(strBibles)
        cmboFindIn.Items.AddRange(strComms)
        cmboFindIn.Items.AddRange(strRefs)

        ' Setting index 0 needs at least one entry in each list, or it throws.
        cmboFindIn.SelectedIndex = 0
        lstLanguages.SelectedIndex = 0

        strRanges = System.IO.Directory.GetFiles(Application.StartupPath & "\Data\Ranges", "*.txt")

        If Not strRanges Is Nothing Then
            If strRanges.Length > 0 Then
                For I = 0 To strRanges.Length - 1
                    strRanges(I) = IO.Path.GetFileName(strRanges(I))
                    strRanges(I) = strRanges(I).Replace(".txt", "")
                Next

                ' The designer's items are replaced only when presets exist; "Custom" is added
                ' after, so it always ends the list.
                cmboRanges.Items.Clear()
                cmboRanges.Items.AddRange(strRanges)
                ' This raises SelectedIndexChanged, which loads the first preset's text at once.
                cmboRanges.SelectedIndex = 0
            End If
        End If

        cmboRanges.Items.Add("Custom")
    End Sub

    Private Sub cmboRanges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmboRanges.SelectedIndexChanged
        Dim strPreset As String = cmboRanges.GetItemText(cmboRanges.SelectedItem)

        ' An empty name means nothing is selected, so there is no file to load.
        If strPreset <> "Custom" And strPreset <> "" Then
            rtfRangeCode.LoadFile(Application.StartupPath & "\Data\Ranges\" & strPreset & ".txt", RichTextBoxStreamType.PlainText)
        End If
    End Sub

    ''' <summary>
    ''' Looks for the words of the search box in every verse of the library's English texts and
    ''' lists each matching verse, ranked in the order found, in a results window. All words and
    ''' Any words look for each word alone, Exact phrase for the whole text as typed.
    ''' </summary>
    Private Sub btnBasicSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBasicSearch.Click
        Dim words() As String = cmboSearch.Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If words.Length = 0 Then Exit Sub
        ' The split still runs first so blank input is rejected; exact phrase then searches the
        ' trimmed text as one item.
        If opExactPhrase.Checked Then words = New String() {cmboSearch.Text.Trim()}
        Dim compare As CompareMethod = CompareMethod.Text
        ' Text compares without case and Binary with case.
        If chkCaseSensative.Checked Then compare = CompareMethod.Binary

        Dim results As New frmSearchResults
        Dim verseText As String
        Dim found As Integer
        For Each bible As EnglishBible In ReferenceLib.EngBibles
            For Each verse As EnglishBible.refpoint In bible.reference
                ' A refpoint with no Verse stops this Bible's scan and moves on to the next Bible.
                If verse.Verse Is Nothing Then Exit For
                ' GetVerse gives "3:16 For God..."; the text follows the first space.
                verseText = bible.GetVerse(verse.Verse, 0)
                If verseText Is Nothing Then Continue For
                ' With no space, IndexOf gives -1, so the whole text is kept.
                verseText = verseText.Substring(verseText.IndexOf(" ") + 1)
                found = 0
                For Each word As String In words
                    If InStr(verseText, word, compare) <> 0 Then found += 1
                Next
                ' For "love world" where only "love" matches, found is 1: all words fails (1 ≠ 2)
                ' but any word passes.
                If found = words.Length OrElse (opAnyWord.Checked AndAlso found > 0) Then
                    ' The row number is the current count plus one, so rows are numbered from 1.
                    results.listviewResults.Items.Add(CStr(results.listviewResults.Items.Count + 1)).SubItems.AddRange(New String() {verseText, verse.Verse, bible.Title})
                End If
            Next
        Next
        results.panelResults.Visible = True
        results.Show()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
