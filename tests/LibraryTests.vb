Imports System.IO
Imports Study = GrkEng_Parallel_Study_Bible

''' <summary>
''' The study bible's library manager (Tools > Library...), with its file and folder dialogs.
''' </summary>
Public Class LibraryTests

    ''' <summary>
    ''' A dialog of Windows Forms itself: a file or folder dialog, or a message box.
    ''' </summary>
    Private Shared Function IsDialog(ByVal f As Form) As Boolean
        ' Matching on the namespace catches the common dialogs and message boxes that Windows
        ' Forms builds for itself. The program's own forms, such as frmLibraryBrowser, are in the
        ' application's namespace, so they are waited for by type instead.
        Return f.GetType().Namespace = "System.Windows.Forms"
    End Function

    Private Shared Function Cells(ByVal row As DataRow) As String()
        ' CStr turns each cell into a string, so a row compares whole with an array of expected
        ' strings. The expected "" cells show that those cells hold empty strings, since CStr
        ' would throw on DBNull.
        Return row.ItemArray.Select(Function(c) CStr(c)).ToArray()
    End Function

    ''' <summary>
    ''' Inserts a file and a folder the way the dialogs hand them over under Mono, with "/".
    ''' </summary>
    Private Shared Function InsertRows(ByVal manager As Study.frmLibraryManager) As DataTable
        ' The path is set before the menu opens the dialog, so pressing Open accepts it as if it
        ' had been chosen by hand.
        manager.OpenFileDialog1.FileName = Application.StartupPath & "/References/English/KJV.txt"
        ' mnuNewData adds a file row; the wait takes whichever framework dialog opens and presses
        ' its Open button.
        WhenOpen(Of Form)(Sub() manager.mnuNewData.PerformClick(), Sub(d) ClickButton(d, "Open"), AddressOf IsDialog)
        manager.FolderBrowserDialog1.SelectedPath = Application.StartupPath & "/References/Greek/TR"
        ' MenuItem5 adds a folder row through FolderBrowserDialog1, which is accepted with OK.
        WhenOpen(Of Form)(Sub() manager.MenuItem5.PerformClick(), Sub(d) ClickButton(d, "OK"), AddressOf IsDialog)
        ' Both rows land in the first table of the DataSet bound to the grid, the file row first.
        Return CType(manager.datagridLibrary.DataSource, DataSet).Tables(0)
    End Function

    <Test()> Public Sub InsertedRowsFollowTheFileAndFolderRules()
        Dim manager As New Study.frmLibraryManager
        manager.Show()
        Dim table As DataTable = InsertRows(manager)
        ' A file row holds the file name without extension, "Untitled", the folder with the
        ' start-up path replaced by #app.path and a trailing slash, the file name, two empty
        ' cells, and the extension as its type.
        Assert.AreEqual(New String() {"KJV", "Untitled", "#app.path/References/English/", "KJV.txt", "", "", "txt"}, Cells(table.Rows(0)))
        ' A folder row takes the last folder name as its name and keeps the path without a
        ' trailing slash. Its file cell is empty and its type is "dir".
        Assert.AreEqual(New String() {"TR", "Untitled", "#app.path/References/Greek/TR", "", "", "", "dir"}, Cells(table.Rows(1)))
        ' The test built this form itself, so it disposes it rather than leaving it open after the
        ' test.
        manager.Dispose()
    End Sub

    <Test()> Public Sub LibrarySavedAsComesBackWhenOpened()
        ' Saved libraries go into the Data folder as <name>.xml, so the name typed in the library
        ' browser decides this path.
        Dim saved As String = Application.StartupPath & "/Data/MyLib.xml"
        ' Deleting first means File.Exists below proves that this run wrote the file.
        File.Delete(saved)
        Try
            RunStudyBible(Sub(f)
                              ' MenuItem17 opens the library manager; the main window's tree is
                              ' used again only after the manager has closed.
                              WhenOpen(Of Study.frmLibraryManager)(Sub() f.MenuItem17.PerformClick(), _
                                  Sub(manager)
                                      ' The inserted rows are captured as strings before saving,
                                      ' so they can be compared with what Open reads back.
                                      Dim rows()() As String = InsertRows(manager).Rows.Cast(Of DataRow).Select(AddressOf Cells).ToArray()
                                      WhenOpen(Of Study.frmLibraryBrowser)(Sub() manager.mnuFileSaveAs.PerformClick(), _
                                          Sub(browser)
                                              ' The library browser lists files with their .xml
                                              ' extension, while a new name is typed without it.
                                              CollectionAssert.Contains(browser.lstLibraries.Items, "Default.xml")
                                              browser.txtFilename.Text = "MyLib"
                                              browser.btnOK.PerformClick()
                                          End Sub)
                                      Assert.IsTrue(File.Exists(saved))
                                      Assert.AreEqual("MyLib - Library Manager", manager.Text)
                                      manager.mnuFileNew.PerformClick()
                                      ' New empties the table here with no prompt, because nothing
                                      ' has changed since the save.
                                      Assert.AreEqual(0, CType(manager.datagridLibrary.DataSource, DataSet).Tables(0).Rows.Count)
                                      WhenOpen(Of Study.frmLibraryBrowser)(Sub() manager.mnuFileOpen.PerformClick(), _
                                          Sub(browser)
                                              browser.lstLibraries.SelectedItem = "MyLib.xml"
                                              browser.btnOK.PerformClick()
                                          End Sub)
                                      Dim table As DataTable = CType(manager.datagridLibrary.DataSource, DataSet).Tables(0)
                                      ' Row-by-row equality shows the XML round trip keeps every
                                      ' cell, including the #app.path folders and the empty cells.
                                      Assert.AreEqual(rows, table.Rows.Cast(Of DataRow).Select(AddressOf Cells).ToArray())
                                      Assert.AreEqual("MyLib - Library Manager", manager.Text)
                                      ' Save writes the opened library under its own name, without asking for one.
                                      table.Rows(0)(1) = "KJV"
                                      ' Moving the current cell after changing the row is how the
                                      ' test makes the edit count before Save runs.
                                      manager.datagridLibrary.CurrentCell = New DataGridCell(1, 1)
                                      manager.mnuFileSave.PerformClick()
                                      ' The name column is stored in the XML under ShortName.
                                      StringAssert.Contains("<ShortName>KJV</ShortName>", File.ReadAllText(saved))
                                      ' An edited cell makes File > Close ask to save; Cancel keeps the window.
                                      table.Rows(0)(1) = "King James"
                                      manager.datagridLibrary.CurrentCell = New DataGridCell(0, 1)
                                      WhenOpen(Of Form)(Sub() manager.mnuFileClose.PerformClick(), Sub(d) ClickButton(d, "Cancel"), AddressOf IsDialog)
                                      Assert.IsTrue(manager.Visible, "Cancel keeps the window")
                                      ' The toolbar's New asks too; after No, the next New empties the library.
                                      Dim toolbarNew As New ToolBarButtonClickEventArgs(manager.tbbuttonNew)
                                      ' The toolbar button is clicked by raising OnButtonClick
                                      ' with tbbuttonNew. No dialog is waited for around the
                                      ' second raise, so it must run without a prompt.
                                      WhenOpen(Of Form)(Sub() Raise(manager.toolbarMain, "OnButtonClick", toolbarNew), Sub(d) ClickButton(d, "No"), AddressOf IsDialog)
                                      Raise(manager.toolbarMain, "OnButtonClick", toolbarNew)
                                      Assert.AreEqual("Untitled - Library Manager", manager.Text)
                                      ' Yes to saving a new library, then Cancel in Save As, keeps the window.
                                      InsertRows(manager)
                                      ' Nested waits: the outer wait catches the library browser
                                      ' that Save As opens after Yes is pressed in the inner
                                      ' message box.
                                      WhenOpen(Of Study.frmLibraryBrowser)(Sub() WhenOpen(Of Form)(Sub() manager.mnuFileClose.PerformClick(), Sub(d) ClickButton(d, "Yes"), AddressOf IsDialog), _
                                                                           Sub(browser) browser.btnCancel.PerformClick())
                                      Assert.IsTrue(manager.Visible, "nothing was saved")
                                      ' No closes the manager without saving, which ends its
                                      ' dialog and lets the outer wait return.
                                      WhenOpen(Of Form)(Sub() manager.mnuFileClose.PerformClick(), Sub(d) ClickButton(d, "No"), AddressOf IsDialog)
                                  End Sub)
                              ' The manager's dialog has ended, so the main window works again.
                              f.treeBible.SelectedNode = f.treeBible.Nodes(3)
                              ' Pump lets the redraw run after the tree selection, before the
                              ' viewer is read.
                              Pump()
                              ' Node 3 is John, index 3 in BooksOfBible, so the first pane moves
                              ' to John 1:1.
                              StringAssert.StartsWith("John 1:1" & vbLf, f.BibleBrowser1.rtfViewer.Text)
                          End Sub)
        Finally
            ' This runs even when an assert fails, so a later run starts without MyLib.xml.
            File.Delete(saved)
        End Try
    End Sub

End Class
