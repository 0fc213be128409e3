''' <summary>
''' Picks the Greek and English texts a pane shows. The list holds every Greek text, then every
''' English text; RefObj is replaced, never changed, so Cancel leaves the caller's object as it was.
''' </summary>
Public Class frmRefs
    Public RefObj As ReferenceObj
    Public CreateNewWindow As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmRefs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        For i = 0 To ReferenceLib.GrkBibles.Length - 1
            lstRefs.Items.Add(ReferenceLib.GrkBibles(i).Title & " (Greek)")
        Next
        For i = 0 To ReferenceLib.EngBibles.Length - 1
            lstRefs.Items.Add(ReferenceLib.EngBibles(i).Title & " (English)")
        Next
        For i = 0 To RefObj.NumberOfRefs
            If RefObj.RefLang(i) = ReferenceObj.BrowserLanguageStyle.Greek Then
                lstRefs.SetItemChecked(RefObj.Refs(i), True)
            ElseIf RefObj.RefLang(i) = ReferenceObj.BrowserLanguageStyle.English Then
                lstRefs.SetItemChecked(ReferenceLib.GrkBibles.Length + RefObj.Refs(i), True)
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim NewRefs As New ReferenceObj
        Dim i, item As Integer
        For i = 0 To lstRefs.CheckedIndices.Count - 1
            item = lstRefs.CheckedIndices(i)
            If item < ReferenceLib.GrkBibles.Length Then
                NewRefs.Refs(i) = item
                NewRefs.RefLang(i) = ReferenceObj.BrowserLanguageStyle.Greek
            Else
                NewRefs.Refs(i) = item - ReferenceLib.GrkBibles.Length
                NewRefs.RefLang(i) = ReferenceObj.BrowserLanguageStyle.English
            End If
        Next
        ' NumberOfRefs is the last index used, not a count.
        NewRefs.NumberOfRefs = lstRefs.CheckedIndices.Count - 1
        RefObj = NewRefs
        DialogResult = DialogResult.OK
    End Sub
End Class
