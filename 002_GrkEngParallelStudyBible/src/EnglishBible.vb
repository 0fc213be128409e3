''' <summary>
''' Loads a tab-separated verse file into an index with one "Book chapter:verse" key per line, and
''' serves verse text from it. The constructor reads each line once, builds its key through
''' ReferenceFromVerse and GetBook, and stores the line number. GetVerse finds a key in that index
''' and then rereads the file up to the stored line. FormatIndex turns that line into "chapter:verse
''' text".
''' </summary>
Public Class EnglishBible
    Private Const maxLines As Integer = 7999
    Private ActualLines As Integer
    Private VerseFromPhrase As String = "???"

    Public Structure refpoint
        Dim Verse As String
        Dim Startpos As Integer
    End Structure

    Public Title As String
    ''' <summary>
    ''' Holds indexes 0 to maxLines, so the file may have at most 8000 lines; Startpos always equals
    ''' the entry's own index.
    ''' </summary>
    Public reference(maxLines) As refpoint
    Private path As String

    Public Function GetVerse(ByVal ref As String, ByVal bookx As Integer) As String
        Dim i As Integer, tempstr As String
        Dim start%, fin%, dir%
        ' Books below 13 are scanned from the first line forward, and the rest from ActualLines
        ' backward; the slot at ActualLines is empty and is skipped as Nothing. If no key matches,
        ' the function returns Nothing.
        If bookx < 13 Then
            start = 0
            fin = ActualLines
            dir = 1
        Else
            start = ActualLines
            fin = 0
            dir = -1
        End If

        For i = start To fin Step dir
            If reference(i).Verse Is Nothing Then
            ElseIf reference(i).Verse.Length > 3 Then
                If reference(i).Verse = ref Then
                    Dim SR As New IO.StreamReader(path)
                    Dim CurLine As Int32 = 0
                    Do
                        If CurLine = reference(i).Startpos Then
                            tempstr = SR.ReadLine
                            Exit Do
                        Else
                            SR.ReadLine()
                            CurLine += 1
                        End If
                    Loop Until SR.Peek() = -1

                    SR.Close()
                    SR = Nothing
                    Return FormatIndex(tempstr)
                End If
            End If
        Next
    End Function

    Public Function FormatIndex(ByVal s As String) As String
        On Error Resume Next
        Dim temp() As String, result As String
        result = s
        result = result.Replace(vbTab, "|")

        temp = result.Split("|"c)
        ' Example: fields of book code, 3, 16 and "In the beginning" give "3:16 In the beginning".
        result = temp(1) & ":" & temp(2) & " " & temp(3)

        FormatIndex = result
    End Function

    Public Function ReferenceFromVerse(ByVal s As String) As String
        On Error Resume Next
        Dim temp() As String, result As String
        result = s
        result = result.Replace(vbTab, "|")

        temp = result.Split("|"c)
        temp(0) = GetBook(temp(0))
        result = temp(0) & " " & temp(1) & ":" & temp(2)

        ReferenceFromVerse = result
    End Function

    Public Function GetBook(ByVal sIn As String) As String
        On Error Resume Next
        Dim bnum As Integer
        If sIn.Chars(0) = "0" Then
            bnum = Val(sIn.Chars(1))
        Else
            sIn = sIn.Substring(0, 2)
            bnum = Val(sIn)
        End If

        ' Book codes are offset by 40, so "45" gives index 5; a code past the end of the list maps
        ' to its last name.
        bnum = bnum - 40
        If bnum > BooksOfBible.Length - 1 Then bnum = BooksOfBible.Length - 1

        GetBook = BooksOfBible(bnum)
    End Function

    Public Sub New(ByVal filename As String)
        path = filename
        Dim sr As New IO.StreamReader(filename)
        ActualLines = 0
        Dim s As String = ""

        Do
            s = sr.ReadLine()
            reference(ActualLines).Startpos = ActualLines
            reference(ActualLines).Verse = ReferenceFromVerse(s)
            ActualLines += 1
        Loop Until sr.Peek() = -1
        sr.Close()
        sr = Nothing
    End Sub

End Class
