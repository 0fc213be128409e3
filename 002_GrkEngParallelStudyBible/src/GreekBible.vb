' Builds an in-memory index of verse line ranges for a folder of Greek text files, then reads
' verse text back from disk on demand. GreekBible lists and sorts the folder's files, picks one
' format from marker files, and makes one GreekBibleBook per file. Each book's constructor stores
' the format first, because IsVerse and AddReference branch on it. It then scans the file once,
' grouping each verse-start line with the continuation lines after it, and passes each group to
' AddReference to record its line range under chapter and verse. GetReference uses those ranges to
' reread the file and return one verse's lines.
Imports System.IO

Public Class GreekBibleBook

    Enum BibleBookFormat As Integer
        TRPRSD = 0
        WHN27PRS = 1
        SCRTR = 2
    End Enum

    ''' <summary>
    ''' Visual Basic arrays declare upper bounds, so Reference holds chapters 0 to 28 and verses 0
    ''' to 89; a larger parsed number makes the store in AddReference raise an error.
    ''' </summary>
    Private Const MaxChapters As Integer = 28
    Private Const MaxVerses As Integer = 89
    Private FullPath As String
    Private Path As String
    Private Title As String
    ''' <summary>
    ''' Each entry is "loxhi": lo is the zero-based line where the verse starts, hi its last
    ''' line: the line before the next verse starts, or the file's last line for the final verse.
    ''' </summary>
    Private Reference(MaxChapters, MaxVerses) As String
    'Chapter, verse
    Private Formatting As BibleBookFormat
    Private LastPos As Long 'used in adding references

    ''' <summary>
    ''' Reopens the file and reads from its start on every call, so its cost grows with the verse's
    ''' position in the file. Chapter and verse must name an entry that the constructor stored.
    ''' </summary>
    Public Function GetReference(ByVal Chapter As Integer, ByVal Verse As Integer) As String
        Dim CurLine As Integer
        Dim Hi As Long

        Dim LoHi As String()

        ' "12x15" gives Lo 12 and Hi 15.
        LoHi = Reference(Chapter, Verse).Split("x")
        Dim Lo As Long
        Lo = CLng(LoHi(0))
        Hi = CLng(LoHi(1))

        Dim VerseText As String
        Dim fstr As New StreamReader(FullPath)
        fstr.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim strLine As String
        VerseText = ""
        ' CurLine counts lines from zero; lines before Lo are read and dropped.
        Do
            strLine = fstr.ReadLine()
            ' Lines are joined with no separator, unlike the space the constructor puts between
            ' lines when it parses numbers.
            If CurLine >= Lo And CurLine <= Hi Then
                VerseText = VerseText + strLine
            End If
            CurLine = CurLine + 1
        Loop Until CurLine > Hi
        fstr.Close()
        Return VerseText
    End Function

    Public Sub New(ByVal filename As String, ByVal f As BibleBookFormat)
        ' Any failing statement, such as an out-of-range chapter in AddReference, skips to the
        ' next statement; that verse simply gets no entry and the scan goes on.
        On Error Resume Next
        FullPath = filename
        Formatting = f
        Dim fstr As New StreamReader(FullPath)
        fstr.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim FirstRun As Boolean
        FirstRun = True
        Dim lno As Integer
        lno = 0
        Dim vOrigLno As Integer
        vOrigLno = 0
        LastPos = 0
        Dim temp As String
        Dim StrVerse As String
        ' Lines before the first verse start are only counted, because the first verse start
        ' overwrites StrVerse.
        Do While fstr.Peek() > -1
            temp = fstr.ReadLine()
            If IsVerse(temp) Then
                If FirstRun = True Then
                    FirstRun = False
                    vOrigLno = lno
                    StrVerse = temp
                Else
                    'store reference, and add to array
                    AddReference(StrVerse, vOrigLno & "x" & (lno - 1))
                    vOrigLno = lno
                    LastPos = LastPos + (StrVerse.Length + 1) '\n; verse just added
                    StrVerse = temp
                End If
            Else
                'add to strverse
                If Formatting = BibleBookFormat.WHN27PRS Then
                    StrVerse = StrVerse & " " & temp
                Else
                    If Formatting = BibleBookFormat.SCRTR Then temp = temp.Replace("     ", "")
                    StrVerse = StrVerse & " " & temp
                End If
            End If
            lno = lno + 1
        Loop
        'add last verse to reference
        AddReference(StrVerse, vOrigLno & "x" & (lno - 1))
        fstr.Close()
        fstr = Nothing
    End Sub

    ''' <summary>
    ''' All three branches parse the number the same way and differ only in the verse-start test,
    ''' which repeats IsVerse. Digits before the colon form the chapter, digits after it form the
    ''' verse, and the first space after the colon ends the scan. Other characters are skipped, so "
    ''' 3:16 text" gives chapter 3 and verse 16.
    ''' </summary>
    Private Sub AddReference(ByVal str As String, ByVal str2 As String)
        'str2 is ref in form: loLine,hiLine
        If Formatting = BibleBookFormat.TRPRSD Then
            If Char.IsNumber(str.Chars(0)) Then
                Dim ch As Integer
                Dim firstnum As Boolean
                firstnum = True
                Dim sCh As String
                Dim sVs As String
                sCh = ""
                sVs = ""
                For ch = 0 To str.Length - 1
                    If Char.IsNumber(str.Chars(ch)) Then
                        If firstnum Then
                            sCh = sCh & str.Chars(ch)
                        Else
                            sVs = sVs & str.Chars(ch)
                        End If
                    Else
                        If str.Chars(ch) = ":" Then
                            firstnum = False
                        ElseIf str.Chars(ch) = " " And Not firstnum Then
                            Exit For
                        End If
                    End If
                Next
                Reference(CInt(sCh), CInt(sVs)) = str2
            End If
        ElseIf Formatting = BibleBookFormat.WHN27PRS Then
            If str.StartsWith("     ") Then
                Dim ch As Integer
                Dim firstnum As Boolean
                firstnum = True
                Dim sCh As String
                Dim sVs As String
                sCh = ""
                sVs = ""
                For ch = 0 To str.Length - 1
                    If Char.IsNumber(str.Chars(ch)) Then
                        If firstnum Then
                            sCh = sCh & str.Chars(ch)
                        Else
                            sVs = sVs & str.Chars(ch)
                        End If
                    Else
                        If str.Chars(ch) = ":" Then
                            firstnum = False
                        ElseIf str.Chars(ch) = " " And Not firstnum Then
                            Exit For
                        End If
                    End If
                Next
                Reference(CInt(sCh), CInt(sVs)) = str2
            End If
        ElseIf Formatting = BibleBookFormat.SCRTR Then
            ' SCRTR needs ten leading spaces and a digit at index 10.
            If str.StartsWith("          ") And Char.IsNumber(str.Chars(10)) Then
                Dim ch As Integer
                Dim firstnum As Boolean
                firstnum = True
                Dim sCh As String
                Dim sVs As String
                sCh = ""
                sVs = ""
                For ch = 0 To str.Length - 1
                    If Char.IsNumber(str.Chars(ch)) Then
                        If firstnum Then
                            sCh = sCh & str.Chars(ch)
                        Else
                            sVs = sVs & str.Chars(ch)
                        End If
                    Else
                        If str.Chars(ch) = ":" Then
                            firstnum = False
                        ElseIf str.Chars(ch) = " " And Not firstnum Then
                            Exit For
                        End If
                    End If
                Next
                Reference(CInt(sCh), CInt(sVs)) = str2
            End If
        End If
    End Sub

    Private Function IsVerse(ByVal str As String) As Boolean
        If Formatting = BibleBookFormat.TRPRSD Then
            If Char.IsNumber(str.Chars(0)) Then
                Return True
            End If
            Return False
        ElseIf Formatting = BibleBookFormat.WHN27PRS Then
            If str.StartsWith("     ") Then
                Return True
            End If
            Return False
        ElseIf Formatting = BibleBookFormat.SCRTR Then
            If str.StartsWith("          ") Then
                If Char.IsNumber(str.Chars(10)) Then
                    Return True
                End If
                Return False
            End If
            Return False
        End If
        Return False
    End Function
End Class

''' <summary>
''' A folder in which every file becomes one book, in name order, marker files included.
''' </summary>
Public Class GreekBible

    Private FolderName As String 'used in editing only
    Private FullPath As String
    Public Books() As GreekBibleBook
    Public Title As String  'used in editing only

    ''' <summary>
    ''' Every file in the folder becomes a book, at the same index as its path after sorting.
    ''' </summary>
    Public Sub New(ByVal filename As String)
        FullPath = filename
        Dim bfiles As String()
        bfiles = Directory.GetFiles(FullPath)
        Array.Sort(bfiles)
        ReDim Books(bfiles.Length - 1)
        Dim format As GreekBibleBook.BibleBookFormat
        Dim x As Integer
        For x = 0 To bfiles.Length - 1
            ' Marker files are checked in a fixed order, so TRPRSD wins over the others. If none
            ' exists, format keeps its default of zero, which is TRPRSD.
            If System.IO.File.Exists(FullPath & "\TRPRSD") Then
                format = GreekBibleBook.BibleBookFormat.TRPRSD
            ElseIf System.IO.File.Exists(FullPath & "\WHN27PRS") Then
                format = GreekBibleBook.BibleBookFormat.WHN27PRS
            ElseIf System.IO.File.Exists(FullPath & "\SCR-TR") Then
                format = GreekBibleBook.BibleBookFormat.SCRTR
            End If
            Books(x) = New GreekBibleBook(bfiles(x), format)
            ' Lets the splash form repaint between book loads.
            Application.DoEvents()
        Next
    End Sub

End Class
