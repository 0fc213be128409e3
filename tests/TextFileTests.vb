Imports System.IO
Imports Study = GrkEng_Parallel_Study_Bible
Imports Comparison = Greek_Comparison_Bible

''' <summary>
''' The file rules that every browser rests on, on small files written here.
''' </summary>
Public Class TextFileTests

    ''' <summary>
    ''' Every line, the last included, ends with CRLF, and the returned path is a fresh temporary
    ''' file.
    ''' </summary>
    Private Shared Function WriteFile(ByVal ParamArray lines() As String) As String
        Dim name As String = Path.GetTempFileName()
        File.WriteAllText(name, String.Join(vbCrLf, lines) & vbCrLf)
        Return name
    End Function

    ''' <summary>
    ''' Builds a book from three lines where the middle one continues the first verse; the expected
    ''' first verse is verse1 and wrapped joined with nothing between, so the leading spaces of
    ''' wrapped must survive.
    ''' </summary>
    Private Shared Sub CheckGreekBook(ByVal format As Study.GreekBibleBook.BibleBookFormat, ByVal verse1 As String, ByVal wrapped As String, ByVal verse2 As String)
        Dim book As New Study.GreekBibleBook(WriteFile(verse1, wrapped, verse2), format)
        Assert.AreEqual(verse1 & wrapped, book.GetReference(1, 1), "a verse over two lines comes back whole")
        Assert.AreEqual(verse2, book.GetReference(1, 2), "the next verse starts on its own line")
    End Sub

    <Test()> Public Sub GreekBibleBookReadsEachFormat()
        ' The formats differ in the indent before the chapter:verse reference: none here, five
        ' spaces for WHN27PRS and ten for SCRTR, whose wrapped line carries five.
        CheckGreekBook(Study.GreekBibleBook.BibleBookFormat.TRPRSD, "1:1 {N-NSF} biblos 976 genesewV", " ihsou cristou", "1:2 abraam 11 egennhsen")
        CheckGreekBook(Study.GreekBibleBook.BibleBookFormat.WHN27PRS, "     1:1 biblos genesewV", " ihsou cristou", "     1:2 abraam egennhsen")
        CheckGreekBook(Study.GreekBibleBook.BibleBookFormat.SCRTR, "          1:1 biblos genesewV", "     ihsou cristou", "          1:2 abraam egennhsen")
    End Sub

    <Test()> Public Sub EnglishBibleFindsTheWholeReference()
        ' Each line holds book code, chapter, verse and text separated by tabs; 3:16 comes before
        ' 3:1, so a lookup of 3:1 that matched a prefix would return 3:16.
        Dim name As String = WriteFile("43" & vbTab & "3" & vbTab & "16" & vbTab & "For God so loved", "43" & vbTab & "3" & vbTab & "1" & vbTab & "There was a man")
        Dim study As New Study.EnglishBible(name)
        Assert.AreEqual("3:16 For God so loved", study.GetVerse("John 3:16", 3))
        Assert.AreEqual("3:1 There was a man", study.GetVerse("John 3:1", 3))
        ' The comparison bible's EnglishBible reads the same file and must give the same verses.
        Dim comparison As New Comparison.EnglishBible(name)
        Assert.AreEqual("3:16 For God so loved", comparison.GetVerse("John 3:16", 3))
        Assert.AreEqual("3:1 There was a man", comparison.GetVerse("John 3:1", 3))
    End Sub

    <Test()> Public Sub EnglishBibleFormatsLinesAndBookCodes()
        Dim study As New Study.EnglishBible(WriteFile("40" & vbTab & "1" & vbTab & "1" & vbTab & "x"))
        ' The book code is dropped, and chapter and verse are joined by a colon, with a space
        ' before the text.
        Assert.AreEqual("3:16 For God", study.FormatIndex("43" & vbTab & "3" & vbTab & "16" & vbTab & "For God"))
        Assert.AreEqual("John", study.GetBook("43"))
        Assert.AreEqual("1 John", study.GetBook("62"))
        Assert.AreEqual("Revelation", study.GetBook("99"))
        ' For this class only the 62 and 99 codes are checked.
        Dim comparison As New Comparison.EnglishBible(WriteFile("40" & vbTab & "1" & vbTab & "1" & vbTab & "x"))
        Assert.AreEqual("3:16 For God", comparison.FormatIndex("43" & vbTab & "3" & vbTab & "16" & vbTab & "For God"))
        Assert.AreEqual("1 John", comparison.GetBook("62"))
        Assert.AreEqual("Revelation", comparison.GetBook("99"))
    End Sub

End Class
