''' <summary>
''' Indexes a tab-separated English bible text file and returns single verses from it. The
''' constructor reads the file once and stores, for each line, its line number and a "Book
''' chapter:verse" key built by ReferenceFromVerse and GetBook. GetVerse scans those keys for a
''' requested reference, then reopens the file to read the matching line, which FormatIndex turns
''' into "chapter:verse text".
''' </summary>
Public Class EnglishBible
    Const maxLines As Integer = 7999
    Dim ActualLines As Integer
    Dim VerseFromPhrase As String = "???"
    Public Title As String
    Public Structure refpoint
        Dim Verse As String
        Dim Startpos As Integer
    End Structure
    Public reference(maxLines) As refpoint
    Private path As String
    Public Function GetVerse(ByVal ref As String, ByVal bookx As Integer) As String
        Dim i As Integer
        Dim strln As String
        Dim start As Integer
        Dim finish As Integer
        Dim sinc As Integer
        ' Books below index 13 are scanned forward from the first line and the rest backward from
        ' the last line.
        If bookx < 13 Then
            start = 0
            finish = ActualLines
            sinc = 1
        Else
            start = ActualLines
            finish = 0
            sinc = -1
        End If
        Dim pline As Integer
        For i = start To finish Step sinc
            If reference(i).Verse Is Nothing Then Continue For
            If reference(i).Verse.Length > 3 Then
                ' The character after the prefix must not be a digit, so a ref of "Book 3:1" does
                ' not match a key of "Book 3:16".
                If reference(i).Verse.StartsWith(ref) AndAlso _
                   (reference(i).Verse.Length = ref.Length OrElse Not Char.IsDigit(reference(i).Verse(ref.Length))) Then
                    Dim IBibIn As New IO.StreamReader(path)
                    ' The file is read again from the top on every match, with pline counting
                    ' lines until it reaches the stored Startpos.
                    Do
                        If pline = reference(i).Startpos Then
                            strln = IBibIn.ReadLine
                            Exit Do
                        End If
                        IBibIn.ReadLine()
                        pline += 1
                    Loop Until IBibIn.Peek = -1
                    IBibIn.Close()
                    IBibIn = Nothing
                    Return FormatIndex(strln)
                End If
            End If
        Next
    End Function

    Public Function FormatIndex(ByVal s As String) As String
        On Error Resume Next
        Dim ts As String
        ts = s.Replace(vbTab, "|")
        Dim Fields() As String
        Fields = ts.Split("|"c)
        ' Fields 1, 2 and 3 are chapter, verse and text; field 0, the book code, is left out.
        ts = Fields(1) & ":" & Fields(2) & " " & Fields(3)
        Return ts
    End Function
    Public Function ReferenceFromVerse(ByVal s As String) As String
        On Error Resume Next
        Dim ts As String
        ts = s.Replace(vbTab, "|")
        Dim Fields() As String
        Fields = ts.Split("|"c)
        Fields(0) = GetBook(Fields(0))
        ts = Fields(0) & " " & Fields(1) & ":" & Fields(2)
        Return ts
    End Function
    Public Function GetBook(ByVal sIn As String) As String
        On Error Resume Next
        Dim iBook As Integer
        ' A code starting with "0" uses only its second digit, and any other code uses its first
        ' two characters. Then 40 is subtracted, so "41" maps to index 1. Values past the end of
        ' the list clamp to its last entry.
        If sIn(0) = "0" Then
            iBook = CInt(Val(sIn(1)))
        Else
            sIn = sIn.Substring(0, 2)
            iBook = CInt(Val(sIn))
        End If
        iBook = iBook - 40
        If iBook > BooksOfBible.Length - 1 Then iBook = BooksOfBible.Length - 1
        Return BooksOfBible(iBook)
    End Function
    Public Sub New(ByVal filename As String)
        path = filename
        Dim IBibIn As New IO.StreamReader(filename)
        ActualLines = 0
        Dim CurLine As String = ""
        Do
            CurLine = IBibIn.ReadLine()
            reference(ActualLines).Startpos = ActualLines
            reference(ActualLines).Verse = ReferenceFromVerse(CurLine)
            ActualLines += 1
        Loop Until IBibIn.Peek = -1
        IBibIn.Close()
        IBibIn = Nothing
    End Sub
End Class
