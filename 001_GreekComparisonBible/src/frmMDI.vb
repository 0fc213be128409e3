''' <summary>
''' Hosts the browser windows as MDI children. On load it creates the shared ReferenceLib and opens
''' a Greek and an English browser side by side, each showing the first two bibles; menu items open
''' further browsers in either language.
''' </summary>
Public Class frmMDI

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        On Error Resume Next

        Application.EnableVisualStyles()
    End Sub

    Private Sub frmMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        ' ReferenceLib is created before any browser is shown, because the browsers read their
        ' bibles from it.
        ReferenceLib = New ReferenceLibrary
        Dim b As New frmBrowser
        b.MdiParent = Me
        b.Location = New Point(0, 0)
        b.Size = New Size(CInt(ClientSize.Width * 0.49), CInt(ClientSize.Height * 0.98))
        b.LanguageStyle = frmBrowser.BrowserLanguageStyle.Greek
        ' NumberOfRefs is the last index used, so a value of 1 selects the two entries set in
        ' Refs(0) and Refs(1).
        b.RefObj.NumberOfRefs = 1
        b.RefObj.Refs(0) = 0
        b.RefObj.Refs(1) = 1

        Dim d As New frmBrowser
        d.MdiParent = Me
        ' Placing the second window at the first one's width puts the two side by side, each about
        ' half the client area.
        d.Location = New Point(b.Width, 0)
        d.Size = New Size(CInt(ClientSize.Width * 0.49), CInt(ClientSize.Height * 0.98))
        d.LanguageStyle = frmBrowser.BrowserLanguageStyle.English
        d.RefObj.NumberOfRefs = 1
        d.RefObj.Refs(0) = 0
        d.RefObj.Refs(1) = 1

        UpdateRef(0, 1, 1, Me)

        b.Show()
        d.Show()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim b As New frmBrowser
        b.MdiParent = Me
        b.LanguageStyle = frmBrowser.BrowserLanguageStyle.Greek
        b.Show()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim d As New frmBrowser
        d.MdiParent = Me
        d.LanguageStyle = frmBrowser.BrowserLanguageStyle.English
        d.Show()
    End Sub
End Class
