' Builds the program's texts from the Library rows, with column 4 choosing the language and column
' 1 giving each title. English rows load an EnglishBible from a file path. Greek rows whose column
' 6 is "dir" load a GreekBible from a folder, and "file" rows load nothing. Each load grows its
' array by one, so array order follows row order. The splash label names each row as it loads.
' Then the reference list file is split into ScriptureVerses, which fills the verse lists and the
' browsing tree.
Imports system.IO
Public Class ReferenceLibrary
    Public ScriptureVerses() As String
    Private Path As String
    Public GrkBibles() As GreekBible
    Public EngBibles() As EnglishBible

    Public Sub New(ByVal splsh As frmSplash, ByVal l As Library)
        Dim bookPath As String

        For x As Integer = 0 To l.LibDataSet.Tables(0).Rows.Count - 1
            If CStr(l.LibDataSet.Tables(0).Rows(x).Item(4)).ToLower = "english" Then
                With splsh.Label1
                    .Text = "Loading " & CStr(l.LibDataSet.Tables(0).Rows(x).Item(0)) & "..."
                End With
                If EngBibles Is Nothing Then
                    ReDim EngBibles(0)
                Else
                    ReDim Preserve EngBibles(EngBibles.Length)
                End If
                bookPath = CStr(l.LibDataSet.Tables(0).Rows(x).Item(2))
                ' Column 2 "#app.path\Data" with column 3 "eng.txt" becomes the startup folder's
                ' Data\eng.txt.
                If Not bookPath.EndsWith("\") Then bookPath = bookPath & "\"
                bookPath = bookPath & CStr(l.LibDataSet.Tables(0).Rows(x).Item(3))
                bookPath = bookPath.Replace("#app.path", Application.StartupPath)
                EngBibles(EngBibles.Length - 1) = New EnglishBible(bookPath)
                EngBibles(EngBibles.Length - 1).Title = l.LibDataSet.Tables(0).Rows(x).Item(1)
            ElseIf CStr(l.LibDataSet.Tables(0).Rows(x).Item(4)).ToLower = "greek" Then
                Select Case CStr(l.LibDataSet.Tables(0).Rows(x).Item(6)).ToLower
                    Case "dir"
                        With splsh.Label1
                            .Text = "Loading " & CStr(l.LibDataSet.Tables(0).Rows(x).Item(0)) & "..."
                        End With
                        If GrkBibles Is Nothing Then
                            ReDim GrkBibles(0)
                        Else
                            ReDim Preserve GrkBibles(GrkBibles.Length)
                        End If
                        bookPath = CStr(l.LibDataSet.Tables(0).Rows(x).Item(2))
                        ' Greek paths use only column 2, which names the folder of book files.
                        bookPath = bookPath.Replace("#app.path", Application.StartupPath)
                        GrkBibles(GrkBibles.Length - 1) = New GreekBible(bookPath)
                        GrkBibles(GrkBibles.Length - 1).Title = l.LibDataSet.Tables(0).Rows(x).Item(1)
                    Case "file"

                End Select
            End If
            Application.DoEvents()
        Next

        With splsh.Label1
            .Text = "Loading Final Data..."
        End With
        Dim fstr As New StreamReader(Application.StartupPath & "\Data\ReferenceList.txt")
        Dim strLine As String
        strLine = fstr.ReadToEnd()
        fstr.Close()
        fstr = Nothing
        Dim spl(0) As Char
        spl(0) = ";"
        ' Split keeps empty pieces, so a trailing ";" leaves a final empty entry, and line breaks
        ' stay inside entries.
        ScriptureVerses = strLine.Split(spl)

    End Sub

End Class
