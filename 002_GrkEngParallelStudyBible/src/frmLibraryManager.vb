' Edits a library of file and folder entries held in one DataSet with one seven-column table,
' shown in a grid and stored as XML in the Data folder under the application startup path.
' NewLibrary builds the empty schema, InsertFileData and InsertFolderData append rows, and Save,
' SaveAs and open move the set to and from disk through a frmLibraryBrowser dialog. The NeedSaving
' flag is set by inserts and grid cell moves, and cleared by a finished save, a load, a new
' library or a No in AskForSave. New, Open and closing the form all check it first, and the name
' "Untitled" makes Save go through SaveAs.
Option Strict On
Option Explicit On 
Imports System.ComponentModel
Public Class frmLibraryManager

   Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
      NewLibrary()
   End Sub

   ''' <summary>
   ''' Replaced by a new instance in NewLibrary, after which the grid is bound to the new one.
   ''' </summary>
   Private LibDataSet As DataSet
   ''' <summary>
   ''' Also the file name without ".xml"; the value "Untitled" is what makes Save ask for a name.
   ''' </summary>
   Public DataSetName As String = "Untitled"
   Private NeedSaving As Boolean = False
   Public Sub NewLibrary()
      Try
         'Create the DataSet
         DataSetName = "Untitled"
         Me.Text = DataSetName & " - Library Manager"
         NeedSaving = False
         LibDataSet = New DataSet(DataSetName)

         'Add one DataTable to the DataSet
         Dim dataTable As New DataTable("My Library")
         ' Column order is the index order the insert methods fill: 0 Title, 1 ShortName, 2 Path,
         ' 3 Filename?, 4 Language, 5 Formatting, 6 Type, so reordering columns shifts every
         ' inserted value.
         LibDataSet.Tables.Add(dataTable)

         'Add Columns to the DataTable
         LibDataSet.Tables(0).Columns.Add("Title")
         LibDataSet.Tables(0).Columns.Add("ShortName")
         LibDataSet.Tables(0).Columns.Add("Path")
         LibDataSet.Tables(0).Columns.Add("Filename?")
         LibDataSet.Tables(0).Columns.Add("Language")
         LibDataSet.Tables(0).Columns.Add("Formatting")
         LibDataSet.Tables(0).Columns.Add("Type")
         datagridLibrary.DataSource = LibDataSet
      Catch ex As Exception
         MsgBox("A critical error occured when creating the new database.", MsgBoxStyle.Critical)
      End Try
   End Sub
   Private Sub toolbarMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles toolbarMain.ButtonClick
      ' Buttons are told apart by image index, so reordering the toolbar images changes which
      ' action each button runs.
      Select Case e.Button.ImageIndex
         Case 2 'New button clicked
            mnuFileNew_Click(sender, e)
         Case 1 'Open button clicked
            open()
         Case 0 'Save button clicked
            Save()
         Case 3 'Insert data button
            InsertFileData()
      End Select
   End Sub
   Private Sub mnuNewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewData.Click
      InsertFileData()
   End Sub
   Public Sub InsertFileData()
      Try
         OpenFileDialog1.Multiselect = True
         If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The library is marked changed as soon as the dialog returns OK, before any row is
            ' added.
            If NeedSaving = False Then
               NeedSaving = True
            End If
            Dim myArray() As String = OpenFileDialog1.FileNames
            Dim fileName As String
            For Each fileName In myArray
               ' With startup path "C:\App", "C:\App\Data\john.txt" becomes
               ' "#app.path\Data\john.txt" and gives Title "john", Path "#app.path\Data\",
               ' Filename? "john.txt" and Type "txt".
               fileName = fileName.Replace(Application.StartupPath, "#app.path")
               Dim halfParse() As String = fileName.Split(New Char() {"\"c, "/"c}) 'Parse file by "\" or "/"
               Dim finalParse() As String = halfParse(halfParse.Length - 1).Split(New Char() {"."c}) 'Parse ending filename by "."
               Dim myNewRow() As String = New String(6) {}
               myNewRow(3) = halfParse(halfParse.Length - 1)
               myNewRow(2) = fileName.Replace(myNewRow(3), "")
               myNewRow(0) = finalParse(0)
               myNewRow(1) = "Untitled"
               myNewRow(4) = ""
               myNewRow(5) = ""
               ' Only the first two dot-separated parts are used, so "a.b.txt" gives Title "a" and
               ' Type "b". A name with no dot has no second part, and the exception is reported as
               ' invalid data.
               myNewRow(6) = finalParse(1)
               LibDataSet.Tables(0).Rows.Add(myNewRow)
            Next
         End If
         OpenFileDialog1.Multiselect = False
      Catch ex As Exception
         MsgBox("Invalid data.", MsgBoxStyle.Critical)
      End Try
   End Sub
   Public Sub InsertFolderData()
      Try
         If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If NeedSaving = False Then
               NeedSaving = True
            End If
            Dim Folder As String = FolderBrowserDialog1.SelectedPath
            Folder = Folder.Replace(Application.StartupPath, "#app.path")
            ' Dropping a trailing separator makes the last split part the folder's own name; a
            ' drive root "D:\" gives Title "D:".
            If Folder.EndsWith("\") Then
               Folder = Folder.Remove(Folder.Length - 1, 1)
            End If
            Dim halfParse() As String = Folder.Split(New Char() {"\"c, "/"c}) 'Parse file by "\" or "/"
            Dim myNewRow() As String = New String(6) {}
            myNewRow(3) = ""
            myNewRow(2) = Folder
            myNewRow(0) = halfParse(halfParse.Length - 1)
            myNewRow(1) = "Untitled"
            myNewRow(4) = ""
            myNewRow(5) = ""
            ' "dir" in Type, with an empty Filename?, marks a folder row.
            myNewRow(6) = "dir"
            LibDataSet.Tables(0).Rows.Add(myNewRow)
         End If
      Catch ex As Exception
         MsgBox("Invalid data.", MsgBoxStyle.Critical)
      End Try
   End Sub
   Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
      ' While changes are unsaved, this only asks about saving (No discards them), so New must be
      ' chosen again.
      If NeedSaving Then
         AskForSave()
      Else
         NewLibrary()
      End If
   End Sub
   Private Sub frmLibraryManager_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
      If NeedSaving Then
         ' Cancel, or a Yes whose save did not happen, keeps the form open. No discards the
         ' changes.
         If AskForSave() = MsgBoxResult.Cancel OrElse NeedSaving Then
            e.Cancel = True
         End If
      End If
   End Sub
   Private Sub datagridLibrary_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles datagridLibrary.CurrentCellChanged
      ' Any move of the current cell counts as a change, even when no value was edited.
      If NeedSaving = False Then
         NeedSaving = True
      End If
   End Sub
   Public Sub open()
      ' While changes are unsaved, this only asks about saving (No discards them) and does not
      ' show the browser, so Open must be chosen again.
      If NeedSaving Then
         AskForSave()
      Else
         Try
            Dim myLibraryBrowser As New frmLibraryBrowser
            With myLibraryBrowser
               .ListFiles("\Data\", "*.xml")
               .txtFilename.Text = ""
               .btnOK.Text = "&Open"
               .btnCancel.Text = "&Cancel"
               If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                  ' NewLibrary resets DataSetName, and the empty schema must exist before ReadXml
                  ' fills it, so it runs before the opened name is set.
                  NewLibrary()
                  ' Once NewLibrary has run, the error message below shows the newly chosen name,
                  ' not the old one.
                  DataSetName = .txtFilename.Text.Replace(".xml", "")
                  Me.Text = DataSetName & " - Library Manager"
                  'OPEN IT!!!
                  Dim fullPath As String = Application.StartupPath & "\Data\"
                  Dim path As String = fullPath & DataSetName
                  ' The check ignores case, so a typed "Bible.XML" survives the case-sensitive
                  ' Replace above and gets no second extension.
                  If path.ToLower().EndsWith(".xml") = False Then
                     path = path & ".xml"
                  End If
                  LibDataSet.BeginInit()
                  LibDataSet.ReadXml(path)
                  LibDataSet.EndInit()
                  NeedSaving = False
               End If
            End With
            myLibraryBrowser.Dispose()
         Catch ex As Exception
            MsgBox("Unable to open " & DataSetName & ".", MsgBoxStyle.Critical)
         End Try
      End If
   End Sub
   Public Sub Save()
      If DataSetName = "Untitled" Then
         SaveAs()
      Else
         Try
            Dim fullPath As String = Application.StartupPath & "\Data\"
            Dim path As String = fullPath & DataSetName
            If path.ToLower().EndsWith(".xml") = False Then
               path = path & ".xml"
            End If
            ' WriteXml uses the DataSet name as the root element, so the file's root follows the
            ' library name.
            LibDataSet.DataSetName = DataSetName
            LibDataSet.BeginInit()
            LibDataSet.WriteXml(path)
            LibDataSet.EndInit()
            ' Reached only after WriteXml succeeds; a failed write leaves NeedSaving true, which
            ' the Closing handler relies on.
            NeedSaving = False
            Me.Text = DataSetName & " - Library Manager"
         Catch ex As Exception
            MsgBox("Unable to save " & DataSetName & ".", MsgBoxStyle.Critical)
         End Try
      End If
   End Sub
   Public Sub SaveAs()
      Dim myLibraryBrowser As New frmLibraryBrowser
      With myLibraryBrowser
         .ListFiles("\Data\", "*.xml")
         .txtFilename.Text = DataSetName
         .btnOK.Text = "&Save"
         .btnCancel.Text = "&Cancel"
         If .ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Cancelling leaves DataSetName unchanged, so an untitled library stays "Untitled" and
            ' still needs saving.
            DataSetName = .txtFilename.Text.Replace(".xml", "")
            Save()
         End If
      End With
      myLibraryBrowser.Dispose()
   End Sub
   ''' <summary>
   ''' Returns the user's answer so callers can tell Cancel apart. After a Yes, callers check
   ''' NeedSaving to learn whether Save actually wrote the file, since Save may open SaveAs, which
   ''' the user can cancel.
   ''' </summary>
   Public Function AskForSave() As MsgBoxResult
      Dim question As MsgBoxResult = MsgBox("Would you like to save " & DataSetName & "?", _
      MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel)
      If question = MsgBoxResult.Yes Then
         Save()
      ElseIf question = MsgBoxResult.No Then
         NeedSaving = False
      End If
      Return question
   End Function

   Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
      open()
   End Sub

   Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
      Save()
   End Sub

   Private Sub mnuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveAs.Click
      SaveAs()
   End Sub

   Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
      ' Close raises Closing, where unsaved changes are offered for saving.
      Me.Close()
   End Sub

   ''' <summary>
   ''' Same action as the New Data menu item.
   ''' </summary>
   Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
      InsertFileData()
   End Sub

   ''' <summary>
   ''' This menu item and MenuItem5 both add a folder entry.
   ''' </summary>
   Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
      InsertFolderData()
   End Sub

   Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
      InsertFolderData()
   End Sub
End Class
