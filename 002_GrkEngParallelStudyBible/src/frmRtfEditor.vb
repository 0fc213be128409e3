' An editor window that tracks whether its rich-text content has unsaved changes and asks the user
' before that content is discarded. The NeedsSaving flag is set when the text is edited and
' cleared by Save, SaveAs, Open and the new-document path. AskForSaving is the one prompt shared
' by the new-document path and by closing the form. While DocTitle still equals "Untitled
' Document", a save goes to SaveAs instead of Save.
Option Strict On
Option Explicit On 

Imports System.ComponentModel
Public Class frmRtfEditor
    Public DocTitle As String = "Untitled Document"
    ''' <summary>
    ''' Only when this is True do closing the form and the new-document path show the save prompt.
    ''' </summary>
    Public NeedsSaving As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Yes opens a separate empty editor under the same MDI parent and leaves this window as it is.
    ''' No reuses this window, clearing it only if the save prompt was not cancelled.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim answer As MsgBoxResult
        answer = MsgBox("Open a new window?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
        If answer = MsgBoxResult.Cancel Then
            Exit Sub
        ElseIf answer = MsgBoxResult.Yes Then
            Dim newEditor As New frmRtfEditor()
            newEditor.MdiParent = Me.MdiParent
            newEditor.rtfEditor.Rtf = ""
            newEditor.Show()
        ElseIf answer = MsgBoxResult.No Then
            Dim ask As MsgBoxResult = MsgBoxResult.Ok
            If NeedsSaving = True Then
                ask = AskForSaving()
            End If
            If ask <> MsgBoxResult.Cancel Then
                rtfEditor.Clear()
                DocTitle = "Untitled Document"
                NeedsSaving = False
            Else
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns the user's answer so callers can stop on Cancel. No goes on without saving.
    ''' </summary>
    Public Function AskForSaving() As MsgBoxResult
        Dim ask As MsgBoxResult
        ask = MsgBox("Would you like to save " & DocTitle & " ?", vbYesNoCancel Or vbQuestion)
        If ask = MsgBoxResult.Yes Then
            If DocTitle = "Untitled Document" Then
                SaveAs()
            Else
                Save()
            End If
        End If
        Return ask
    End Function


    'The rich-text editor button functions
    Public Sub Save()
        NeedsSaving = False
    End Sub

    Public Sub SaveAs()
        NeedsSaving = False
    End Sub

    Public Sub Open()
        NeedsSaving = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DocTitle = "Untitled Document" Then
            SaveAs()
        Else
            Save()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveAs()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Open()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the form open when the user cancels the save prompt.
    ''' </summary>
    Private Sub frmRtfEditor_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If NeedsSaving = True Then
            If AskForSaving() = MsgBoxResult.Cancel Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Empty text, such as the result of Clear, never sets the flag, so clearing the document does
    ''' not mark it as changed.
    ''' </summary>
    Private Sub rtfEditor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfEditor.TextChanged
        If rtfEditor.Text = "" Then
            ' do nothing
        Else
            If NeedsSaving = False Then
                NeedsSaving = True
            End If
        End If
    End Sub

End Class
