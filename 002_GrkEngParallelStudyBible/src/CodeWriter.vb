''' <summary>
''' Builds one RTF document for the current verse. WriteCode asks GenerateBodyText for one block per
''' reference in a ReferenceObj, adds any notes file, and wraps everything in a font table and a
''' bold verse heading. The language of each reference picks the Greek or English builder, and both
''' builders read the shared CBook, CChapter and CVerse values.
''' </summary>
Public Class CodeWriter

    Public Function WriteCode(ByVal refobj As ReferenceObj) As String
        Dim tempstring As String, bodystring As String, tempheader As String

        ' The bound is inclusive, so NumberOfRefs + 1 blocks are built, for indexes 0 through
        ' NumberOfRefs.
        For i% = 0 To refobj.NumberOfRefs
            If i = 0 Then
                bodystring = GenerateBodyText(refobj, i)
            Else
                bodystring = bodystring & GenerateBodyText(refobj, i)
            End If
        Next

        bodystring = bodystring & GenerateNotes()

        ' Font 0 is Times New Roman and font 1 is Symbol, and the body builders switch between
        ' them with \f0 and \f1; the trailing " }" closes the group opened here.
        tempstring = "{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe1033{\fonttbl{\f0\froman\fprq2\fcharset0 Times New Roman;}{\f1\froman\fprq2\fcharset2 Symbol;}{\f2\fswiss\fprq2\fcharset0 Arial;}}\viewkind4\uc1\pard\nowidctlpar\sb100\sa100"
        tempheader = "\b\f0\fs36 " & BooksOfBible(CBook) & " " & CChapter & ":" & CVerse & "\b0\fs24\par "
        tempstring = tempstring & tempheader & bodystring & " }"

        WriteCode = tempstring
    End Function

    Function GenerateNotes() As String
        Dim noteref As String, SR As IO.StreamReader, ReturnString As String
        ' The name puts a fixed "00" before each number with no padding, e.g. book 5, chapter 3,
        ' verse 16 gives 005x003x0016.notes.
        noteref = "00" & CBook & "x00" & CChapter & "x00" & CVerse & ".notes"
        Dim filepath As String = Application.StartupPath & "\Notes\" & noteref

        If IO.File.Exists(filepath) Then
            SR = New IO.StreamReader(filepath)
            ReturnString = SR.ReadToEnd
            SR.Close()
            SR = Nothing
            ' The file's text goes into the RTF as it is, after a paragraph break, so any RTF
            ' control words in it take effect.
            GenerateNotes = "\par " & ReturnString
            Exit Function
        End If
        GenerateNotes = ""
    End Function

    Private Function GenerateBodyText(ByVal refobj As ReferenceObj, ByVal index As Int32) As String
        ' Only Greek and English references produce text; for other styles the result stays
        ' Nothing, which the & in WriteCode treats as an empty string.
        Select Case refobj.RefLang(index)
            Case ReferenceObj.BrowserLanguageStyle.Greek
                GenerateBodyText = GenerateGreekBodyText(refobj, index)
            Case ReferenceObj.BrowserLanguageStyle.English
                GenerateBodyText = GenerateEnglishBodyText(refobj, index)
            Case ReferenceObj.BrowserLanguageStyle.Latin

            Case ReferenceObj.BrowserLanguageStyle.Other

            Case Else

        End Select
    End Function

    Private Function GenerateEnglishBodyText(ByVal refobj As ReferenceObj, ByVal index As Int32) As String
        Dim tempstring As String
        On Error Resume Next

        Dim CurrentVerseReference = BooksOfBible(CBook) & " " & CChapter & ":" & CVerse
        tempstring = "\f0 " & ReferenceLib.EngBibles(refobj.Refs(index)).Title & "\f0\line " & ReferenceLib.EngBibles(refobj.Refs(index)).GetVerse(CurrentVerseReference, CBook)
        tempstring = tempstring & "\par "
        GenerateEnglishBodyText = tempstring
    End Function

    Private Function GenerateGreekBodyText(ByVal refobj As ReferenceObj, ByVal index As Int32) As String
        On Error Resume Next
        Dim OriginalBodyText As String = ReferenceLib.GrkBibles(refobj.Refs(index)).Books(CBook).GetReference(CChapter, CVerse)
        Dim CleanBodyText As String, counter As Int32, BracketCounter As Boolean = False
        Dim lastSpace As Boolean = False
        'Remove All Strongs Numbers (unneccessary) (Also removes all "footnotes" or whatever they are in the text)
        For counter = 0 To OriginalBodyText.Length - 1
            ' Unless GreekNumbers is set, digits from the seventh character on are dropped; digits
            ' in the first six characters are handled like other text, under Parsing and the
            ' bracket state.
            If Char.IsNumber(OriginalBodyText.Chars(counter)) Then
                If Not GreekNumbers Then
                    If counter > 5 Then
                        ' A dropped number that follows a space sets lastSpace, so the next space
                        ' is dropped and no double gap is left where the number sat.
                        If OriginalBodyText(counter - 1) = " "c Then
                            lastSpace = True
                        End If
                    ElseIf Parsing Then
                        CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                    Else
                        If Not (BracketCounter) Then
                            CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                        End If
                    End If
                Else
                    If Parsing Then
                        CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                    Else
                        If Not (BracketCounter) Then
                            CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                        End If
                    End If
                End If
            Else
                ' The braces themselves are never copied, so they can't open or close RTF groups;
                ' non-space text between them is kept only when Parsing is set.
                If OriginalBodyText(counter) = "{"c Then 'brackets are open
                    BracketCounter = True
                ElseIf OriginalBodyText(counter) = "}"c Then
                    BracketCounter = False 'brackets are closed
                Else 'other characters (not #'s)
                    ' Spaces ignore the bracket state, so a skipped bracketed span leaves its
                    ' spaces behind for the Replace calls below to squeeze.
                    If OriginalBodyText(counter) = " "c Then
                        If lastSpace Then
                            'dont allow for "  " (two spaces in decession)
                            lastSpace = False
                        Else
                            CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                        End If
                    Else
                        If Parsing Then
                            CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                        Else
                            If Not (BracketCounter) Then
                                CleanBodyText = CleanBodyText & OriginalBodyText(counter)
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' Example: three spaces become one on the first pass; four spaces become two, then one on
        ' the second pass.
        CleanBodyText = CleanBodyText.Replace("   ", " ")
        CleanBodyText = CleanBodyText.Replace("  ", " ")
        ' The title is added after the squeeze and set in font 0, and \f1 then puts the verse text
        ' in the Symbol font.
        CleanBodyText = CleanBodyText.Insert(0, "\f0 " & ReferenceLib.GrkBibles(refobj.Refs(index)).Title & "\f1\line ")

        CleanBodyText = CleanBodyText & "\par "
        GenerateGreekBodyText = CleanBodyText
    End Function

End Class
