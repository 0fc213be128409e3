''' <summary>
''' Picks a browser's language and the translations it shows. RefObj is replaced, never changed,
''' so Cancel leaves the caller's object as it was.
''' </summary>
Public Class frmRefs
    Public RefObj As ReferenceObj
    Public LanguageStyle As frmBrowser.BrowserLanguageStyle

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmRefs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Checking a button raises CheckedChanged, which fills the list.
        If LanguageStyle = frmBrowser.BrowserLanguageStyle.English Then
            optEnglish.Checked = True
        Else
            optGreek.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Lists the titles of the chosen language; an index that the RefObj holds is checked.
    ''' </summary>
    Private Sub opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGreek.CheckedChanged, optEnglish.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        lstRefs.Items.Clear()
        Dim i As Integer
        If optGreek.Checked Then
            For i = 0 To ReferenceLib.GrkBibles.Length - 1
                lstRefs.Items.Add(ReferenceLib.GrkBibles(i).Title)
            Next
        Else
            For i = 0 To ReferenceLib.EngBibles.Length - 1
                lstRefs.Items.Add(ReferenceLib.EngBibles(i).Title)
            Next
        End If
        For i = 0 To RefObj.NumberOfRefs
            If RefObj.Refs(i) < lstRefs.Items.Count Then lstRefs.SetItemChecked(RefObj.Refs(i), True)
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim NewRefs As New ReferenceObj
        Dim i As Integer
        For i = 0 To lstRefs.CheckedIndices.Count - 1
            NewRefs.Refs(i) = lstRefs.CheckedIndices(i)
        Next
        ' NumberOfRefs is the last index used, not a count.
        NewRefs.NumberOfRefs = lstRefs.CheckedIndices.Count - 1
        RefObj = NewRefs
        If optEnglish.Checked Then
            LanguageStyle = frmBrowser.BrowserLanguageStyle.English
        Else
            LanguageStyle = frmBrowser.BrowserLanguageStyle.Greek
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
