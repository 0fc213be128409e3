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

        strBibles = System.IO.Directory.GetFiles(Application.StartupPath & "\Data\", "*.xml")
        Dim intLoop As Integer
        For intLoop = 0 To strBibles.Length - 1
            ' For example, "<StartupPath>\Data\Name.xml" becomes "Name".
            strBibles(intLoop) = strBibles(intLoop).Replace((Application.StartupPath & "\Data\"), "")
            strBibles(intLoop) = strBibles(intLoop).Replace(".xml", "")
        Next

        ' Lists every file, but only a .txt extension is removed from the shown names.
        strComms = System.IO.Directory.GetFiles(Application.StartupPath & "\References\")
        For intLoop = 0 To strComms.Length - 1
            strComms(intLoop) = strComms(intLoop).Replace((Application.StartupPath & "\References\"), "")
            strComms(intLoop) = strComms(intLoop).Replace(".txt", "")
        Next

        strRefs = System.IO.Directory.GetDirectories(Application.StartupPath & "\References\")
        For intLoop = 0 To strRefs.Length - 1
            strRefs(intLoop) = strRefs(intLoop).Replace((Application.StartupPath & "\References\"), "")
        Next

        cmboFindIn.Items.Clear()

        cmboFindIn.Items.AddRange(strBibles)
        cmboFindIn.Items.AddRange(strComms)
        cmboFindIn.Items.AddRange(strRefs)

        ' Index 0 needs at least one Bible, commentary or folder; with an empty list this line
        ' throws.
        cmboFindIn.SelectedIndex = 0
        lstLanguages.SelectedIndex = 0

        strRanges = System.IO.Directory.GetFiles(Application.StartupPath & "\Data\Ranges")

        If Not strRanges Is Nothing Then
            If strRanges.Length > 0 Then
                For I = 0 To strRanges.Length - 1
                    strRanges(I) = strRanges(I).Replace((Application.StartupPath & "\Data\Ranges\"), "")
                    strRanges(I) = strRanges(I).Replace(".txt", "")
                Next

                cmboRanges.Items.Clear()
                cmboRanges.Items.AddRange(strRanges)
                ' Setting index 0 raises SelectedIndexChanged, which loads the first preset into
                ' rtfRangeCode.
                cmboRanges.SelectedIndex = 0
            End If
        End If

        ' Added after the presets so Custom is always last; with no preset files it is the only
        ' item and nothing is selected.
        cmboRanges.Items.Add("Custom")
    End Sub

    Private Sub cmboRanges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmboRanges.SelectedIndexChanged
        Dim strPreset As String = cmboRanges.GetItemText(cmboRanges.SelectedItem)

        ' Empty text means nothing is selected; Custom keeps whatever the user typed in the range
        ' box.
        If strPreset <> "Custom" And strPreset <> "" Then
            rtfRangeCode.LoadFile(Application.StartupPath & "\Data\Ranges\" & strPreset & ".txt", RichTextBoxStreamType.PlainText)
        End If
    End Sub

End Class
