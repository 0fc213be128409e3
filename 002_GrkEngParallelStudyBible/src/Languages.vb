' Loads language entries from a text file in which each line is "name,font". Each line grows the
' module-wide Lang array by one. FillList shows the loaded names in a ListBox. Any exception, such
' as a line with no comma, ends the load with a message box. The entries read before the failing
' line are kept.
Imports System.Windows.Forms
Imports System.IO

Module Languages
    Structure language
        Dim Name As String
        Dim FontName As String
    End Structure

    Public Lang() As language

    Public Sub LoadLangList(ByVal Filename As String)
        Try
            Dim fstr As StreamReader
            fstr = New StreamReader(Filename)
            Dim strLine As String
            Dim spl(0) As Char
            spl(0) = ","
            Dim strlang() As String
            ' Reads before it tests Peek, so an empty file gives Nothing and fails at Split. A
            ' second call appends to the entries already loaded.
            Do
                strLine = fstr.ReadLine
                strlang = strLine.Split(spl)
                If Lang Is Nothing Then
                    ReDim Lang(0)
                    Lang(0).FontName = strlang(1)
                    Lang(0).Name = strlang(0)
                Else
                    ReDim Preserve Lang(Lang.Length)
                    Lang(Lang.Length - 1).FontName = strlang(1)
                    Lang(Lang.Length - 1).Name = strlang(0)
                End If
            Loop Until fstr.Peek() = -1
            fstr.Close()
        Catch ex As Exception
            MsgBox("Failed to load languages.", MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub FillList(ByVal lst As ListBox)
        lst.Items.Clear()
        If Lang Is Nothing Then Exit Sub
        If Lang.Length = 0 Then Exit Sub
        Dim x As Integer
        For x = 0 To Lang.Length - 1
            lst.Items.Add(Lang(x).Name)
        Next

    End Sub
End Module
