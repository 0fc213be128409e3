Imports Study = GrkEng_Parallel_Study_Bible

''' <summary>
''' The study bible's Find dialog (Tools > Find...) and its results window.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' Runs a search in the open dialog and gives the rows of the results window it opens:
    ''' rank, verse text, passage and title.
    ''' </summary>
    Private Shared Function Search(ByVal dialog As Study.frmSearch, ByVal text As String, ByVal options As RadioButton, ByVal caseSensitive As Boolean) As String()()
        ' All three inputs are set before the click, because the search reads them when it runs.
        dialog.cmboSearch.Text = text
        options.Checked = True
        dialog.chkCaseSensative.Checked = caseSensitive
        dialog.btnBasicSearch.PerformClick()
        ' A search that runs hides the dialog and opens a results window. The newest
        ' frmSearchResults is taken in case an earlier one is still open.
        Assert.IsFalse(dialog.Visible, "Search closes the dialog")
        Dim results As Study.frmSearchResults = Application.OpenForms.OfType(Of Study.frmSearchResults)().Last()
        Assert.IsTrue(results.panelResults.Visible)
        ' A ListView item's SubItems include the item's own text as the first entry, so the rank
        ' comes out as column 0.
        Dim rows()() As String = results.listviewResults.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text).ToArray()).ToArray()
        ' Closing the results window keeps a later search from finding this one as the last open
        ' form.
        results.Close()
        Return rows
    End Function

    Private Shared Function NewDialog() As Study.frmSearch
        ' Each later search gets a fresh dialog, because a search hides the dialog it ran in.
        Dim dialog As New Study.frmSearch
        dialog.Show()
        Return dialog
    End Function

    <Test()> Public Sub SearchListsMatchingEnglishVerses()
        RunStudyBible(Sub(f)
                          WhenOpen(Of Study.frmSearch)(Sub() f.MenuItem15.PerformClick(), _
                              Sub(dialog)
                                  ' Blanks count as empty, so the click neither searches nor
                                  ' closes the dialog.
                                  dialog.cmboSearch.Text = "  "
                                  dialog.btnBasicSearch.PerformClick()
                                  Assert.IsTrue(dialog.Visible, "an empty search box searches nothing")
                                  ' Every verse containing "world" matches: John 3:16 in KJV
                                  ' first, then in ASV, ranked from 1.
                                  Dim rows()() As String = Search(dialog, "world", dialog.opAllWords, False)
                                  Assert.AreEqual(New String()() { _
                                      New String() {"1", "For God so loved the world, that he gave his only begotten Son, that whosoever believeth in him should not perish, but have everlasting life.", "John 3:16", "KJV"}, _
                                      New String() {"2", "For God so loved the world, that he gave his only begotten Son, that whosoever believeth on him should not perish, but have eternal life.", "John 3:16", "ASV"}}, rows)
                              End Sub)
                          ' Passage and title are joined, for example "John 3:16 KJV", so the
                          ' order of results is easy to compare.
                          Dim passages = Function(rows()() As String) rows.Select(Function(r) r(2) & " " & r(3)).ToArray()
                          Dim dialog1 As Study.frmSearch = NewDialog()
                          ' All words ignores word order, so "world loved" still finds John 3:16
                          ' in both texts.
                          Assert.AreEqual(New String() {"John 3:16 KJV", "John 3:16 ASV"}, passages(Search(dialog1, "world loved", dialog1.opAllWords, False)))
                          Dim dialog2 As Study.frmSearch = NewDialog()
                          Assert.AreEqual(0, Search(dialog2, "world loved", dialog2.opExactPhrase, False).Length, "Exact phrase keeps the order")
                          Dim dialog3 As Study.frmSearch = NewDialog()
                          ' With case sensitivity off, the exact phrase "loved the World" matches
                          ' "loved the world".
                          Assert.AreEqual(New String() {"John 3:16 KJV", "John 3:16 ASV"}, passages(Search(dialog3, "loved the World", dialog3.opExactPhrase, False)))
                          Dim dialog4 As Study.frmSearch = NewDialog()
                          Assert.AreEqual(0, Search(dialog4, "loved the World", dialog4.opExactPhrase, True).Length, "Case sensitive")
                          Dim dialog5 As Study.frmSearch = NewDialog()
                          ' Any word groups the results by translation, KJV before ASV, and lists
                          ' them in Bible order within each group: Matthew 1:1 and 1:2 for
                          ' Abraham, and 1 John 1:9 for confess.
                          Assert.AreEqual(New String() {"Matthew 1:1 KJV", "Matthew 1:2 KJV", "1 John 1:9 KJV", "Matthew 1:1 ASV", "Matthew 1:2 ASV", "1 John 1:9 ASV"}, passages(Search(dialog5, "Abraham confess", dialog5.opAnyWord, False)))
                      End Sub)
    End Sub

    <Test()> Public Sub DialogListsPresetsAndFindInByName()
        RunStudyBible(Sub(f)
                          WhenOpen(Of Study.frmSearch)(Sub() f.MenuItem15.PerformClick(), _
                              Sub(dialog)
                                  ' Custom follows the named presets, and the first preset's range
                                  ' is already in rtfRangeCode when the dialog opens.
                                  Assert.AreEqual(New Object() {"Gospels", "Custom"}, dialog.cmboRanges.Items.Cast(Of Object).ToArray())
                                  Assert.AreEqual("Matthew 1:1-John 21:25", dialog.rtfRangeCode.Text.Trim(), "the first preset is loaded")
                                  Assert.AreEqual(New Object() {"Default", "English", "Greek"}, dialog.cmboFindIn.Items.Cast(Of Object).ToArray())
                                  ' Button1 is the button the test uses as Cancel; afterwards the
                                  ' dialog is no longer visible.
                                  dialog.Button1.PerformClick()
                                  Assert.IsFalse(dialog.Visible, "Cancel closes the dialog")
                              End Sub)
                      End Sub)
    End Sub

End Class
