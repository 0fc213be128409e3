''' <summary>
''' Builds a complete RTF document for one verse in one browser pane. WriteCode picks the English or
''' Greek path from the language style, then adds a font table and a bold heading built from the
''' shared CBook, CChapter and CVerse values. The body holds one paragraph per selected bible. Each
''' body generator walks refobj.Refs from index 0 through NumberOfRefs inclusive, so NumberOfRefs is
''' the last index rather than a count, and takes its text from the matching bible in ReferenceLib.
''' </summary>
Public Class BibleBrowser
    Public Function WriteCode(ByVal lang As frmBrowser.BrowserLanguageStyle, ByVal refobj As ReferenceObj) As String
        Dim RefText As String
        Dim FormattedBodyText As String
        Dim Fonts As String = Nothing
        ' If lang matches neither style, all three pieces stay Nothing, which & treats as empty,
        ' so the result is just " }".
        If lang = frmBrowser.BrowserLanguageStyle.English Then
            FormattedBodyText = GenerateEnglishBodyText(refobj)
            Fonts = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\froman\fcharset0 Times New Roman;}{\f1\fnil\fcharset0 Times New Roman;}{\f2\fswiss\fcharset0 Arial;}}\viewkind4\uc1\pard\sb100\sa100"
            RefText = "\b\f0\fs36 " & BooksOfBible(CBook) & " " & CChapter & ":" & CVerse & "\b0\fs24\par "
        ElseIf lang = frmBrowser.BrowserLanguageStyle.Greek Then
            FormattedBodyText = GenerateGreekBodyText(refobj)
            ' In this header font f1 is the Symbol font, which the Greek body switches to for the
            ' verse text.
            Fonts = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe1033{\fonttbl{\f0\froman\fprq2\fcharset0 Times New Roman;}{\f1\froman\fprq2\fcharset2 Symbol;}{\f2\fswiss\fprq2\fcharset0 Arial;}}\viewkind4\uc1\pard\nowidctlpar\sb100\sa100"
            RefText = "\b\f0\fs36 " & BooksOfBible(CBook) & " " & CChapter & ":" & CVerse & "\b0\fs24\par "
        End If
        ' " }" closes the group opened by "{\rtf1" in the font header.
        Return Fonts & RefText & FormattedBodyText & " }"
    End Function

    Private Function GenerateEnglishBodyText(ByVal refobj As ReferenceObj) As String
        On Error Resume Next
        Dim i As Integer
        Dim tempstr(), Retval, Reference As String
        Reference = BooksOfBible(CBook) & " " & CChapter & ":" & CVerse
        ReDim tempstr(refobj.NumberOfRefs)
        For i = 0 To refobj.NumberOfRefs
            ' Each entry is the bible's title in font f1, a line break, then the verse text in f0
            ' that GetVerse finds for the full "Book chapter:verse" reference.
            tempstr(i) = "\f1 " & ReferenceLib.EngBibles(refobj.Refs(i)).Title & "\f0\line " & _
                         ReferenceLib.EngBibles(refobj.Refs(i)).GetVerse(Reference, CBook)
        Next
        For i = 0 To refobj.NumberOfRefs
            Retval = Retval & tempstr(i) & "\par "
        Next
        Return Retval
    End Function
    Private Function GenerateGreekBodyText(ByVal refobj As ReferenceObj) As String
        On Error Resume Next
        Dim tempRawStr() As String
        Dim i, j As Integer
        Dim open As Boolean
        Dim foundnumber As Boolean
        ReDim tempRawStr(refobj.NumberOfRefs)
        For i = 0 To refobj.NumberOfRefs
            ' The raw Greek text is fetched by chapter and verse from the current book of each
            ' selected Greek bible.
            tempRawStr(i) = ReferenceLib.GrkBibles(refobj.Refs(i)).Books(CBook).GetReference(CChapter, CVerse)
        Next
        Dim tmpstr() As String
        ReDim tmpstr(refobj.NumberOfRefs)
        For i = 0 To refobj.NumberOfRefs
            open = False
            foundnumber = False
            ' Characters are copied one at a time. Braces are never copied; they toggle open, so
            ' text between them is dropped unless Parsing is True. Spaces are kept even inside
            ' braces. For example, with Parsing False, "abc{xyz} def" becomes "abc def".
            For j = 0 To tempRawStr(i).Length - 1
                If Char.IsNumber(tempRawStr(i)(j)) Then
                    If GreekNumbers = False Then
                        ' Digits in the first six characters (the leading reference) are kept;
                        ' later digits are dropped. A dropped number that follows a space
                        ' swallows the next space, so removing it leaves a single gap.
                        If j > 5 Then
                            If tempRawStr(i)(j - 1) = " "c Then
                                foundnumber = True
                            End If
                            Continue For
                        End If
                        If Parsing = False Then
                            If open = False Then
                                tmpstr(i) &= tempRawStr(i)(j)
                            End If
                        Else
                            tmpstr(i) &= tempRawStr(i)(j)
                        End If
                    Else
                        If Parsing = False Then
                            If open = False Then
                                tmpstr(i) &= tempRawStr(i)(j)
                            End If
                        Else
                            tmpstr(i) &= tempRawStr(i)(j)
                        End If
                    End If
                Else
                    If tempRawStr(i)(j) = "{"c Then
                        open = True
                    ElseIf tempRawStr(i)(j) = "}"c Then
                        open = False
                    ElseIf tempRawStr(i)(j) = " "c Then
                        If foundnumber = True Then
                            foundnumber = False
                        Else
                            tmpstr(i) &= tempRawStr(i)(j)
                        End If
                    Else
                        If Parsing = False Then
                            If open = False Then
                                tmpstr(i) &= tempRawStr(i)(j)
                            End If
                        Else
                            tmpstr(i) &= tempRawStr(i)(j)
                        End If
                    End If
                End If
            Next j
            ' The two passes shrink runs of two to four spaces to one. Four spaces become two
            ' after the first Replace and one after the second.
            tmpstr(i) = tmpstr(i).Replace("   ", " ")
            tmpstr(i) = tmpstr(i).Replace("  ", " ")
            ' The title goes first in font f0, and the rest of the entry then switches to f1 for
            ' the Greek text.
            tmpstr(i) = tmpstr(i).Insert(0, "\f0 " & ReferenceLib.GrkBibles(refobj.Refs(i)).Title & "\f1\line ")
        Next i
        Dim Retval As String
        For i = 0 To refobj.NumberOfRefs
            Retval &= tmpstr(i) & "\par "
        Next i

        Return Retval
    End Function
End Class
