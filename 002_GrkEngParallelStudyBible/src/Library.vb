' Reads library metadata from XML into a DataSet, with DTD processing prohibited and no resolver.
' The other methods read columns of the first table's rows. Column 0 is the searched name, 1 the
' short name, 2 and 3 the path parts, and 5 the formatting. A load failure is swallowed, and
' LibDataSet may then have no tables.
Imports System.IO
Imports System.Windows.Forms

Public Class Library
    Public LibDataSet As DataSet

    Public Sub New(ByVal Filename As String)
        'load library information from XML
        Try

            LibDataSet = New DataSet
            LibDataSet.BeginInit()
            Dim settings As New System.Xml.XmlReaderSettings()
            settings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(Filename, settings)
                LibDataSet.ReadXml(reader)
            End Using
            LibDataSet.EndInit()

        Catch ex As Exception

        End Try

    End Sub

    Public Function GetIndexForBook(ByVal BookName As String) As Integer
        'returns rownumber for dataset
        Dim x As Integer
        Dim eng As String
        For x = 0 To LibDataSet.Tables(0).Rows.Count - 1
            eng = CStr(LibDataSet.Tables(0).Rows(x).Item(0))
            ' InStr matches a case-insensitive substring, and the first matching row wins. With no
            ' match the function returns its default of 0.
            If InStr(eng, BookName, CompareMethod.Text) Then
                GetIndexForBook = x
                Exit For
            End If
        Next
    End Function

    Public Function GetBookPath(ByVal BookName As String, ByVal rownum As Integer) As String
        'BookName here for switching purposes
        Dim s As String
        s = CStr(LibDataSet.Tables(0).Rows(rownum).Item(2))
        ' Joins columns 2 and 3 with no separator and does not replace #app.path.
        s = s & LibDataSet.Tables(0).Rows(rownum).Item(3)
        Return s
    End Function

    Public Function BookFormatting(ByVal rownum As Integer) As String
        Return CStr(LibDataSet.Tables(0).Rows(rownum).Item(5))
    End Function

    Public Function GetShortName(ByVal rownum As Integer) As String
        Return CStr(LibDataSet.Tables(0).Rows(rownum).Item(1))
    End Function

End Class
