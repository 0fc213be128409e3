' Loads the Greek reference folders and English reference text files under the program's
' References directory into two arrays. It shows progress on the shared progress form while it
' loads. Each Greek subfolder becomes a GreekBible and each English file becomes an EnglishBible,
' each titled from its name. The form is created first, stepped once per item, then disposed and
' cleared.
Imports System.IO

Public Class ReferenceLibrary
    Dim Path As String
    Public GrkBibles() As GreekBible
    Public EngBibles() As EnglishBible
    Sub New()
        ' Any runtime error resumes at the next statement instead of aborting construction.
        On Error Resume Next
        fProg = New frmProgress
        fProg.Show()
        Application.DoEvents()
        Dim i, i2 As Integer

        Dim GBooks() As String = Directory.GetDirectories(Application.StartupPath + "\References\Greek")
        Dim EBooks() As String = Directory.GetFiles(Application.StartupPath + "\References\English")
        ' Name order, as Windows lists them; other systems list them in no fixed order.
        Array.Sort(GBooks)
        Array.Sort(EBooks)
        ' One step per folder or file, e.g. 3 folders and 5 files give a maximum of 8.
        fProg.ProgressBar1.Maximum = GBooks.Length + EBooks.Length
        fProg.ProgressBar1.Value = 0
        fProg.Label1.Text = "Loading Greek Reference Library..."
        Application.DoEvents()

        ' An empty folder gives ReDim to -1, which is an empty array.
        ReDim GrkBibles(GBooks.Length - 1)
        For i = 0 To GBooks.Length - 1
            GrkBibles(i) = New GreekBible(GBooks(i))
            GrkBibles(i).Title = IO.Path.GetFileName(GBooks(i))
            fProg.ProgressBar1.Value += 1
            Application.DoEvents()
        Next i
        fProg.Label1.Text = "Loading English Reference Library..."
        Application.DoEvents()
        ReDim EngBibles(EBooks.Length - 1)
        For i = 0 To EBooks.Length - 1
            EngBibles(i) = New EnglishBible(EBooks(i))
            EngBibles(i).Title = IO.Path.GetFileName(EBooks(i))
            ' Removes ".txt" wherever it occurs, so "Name.txt" becomes "Name".
            EngBibles(i).Title = EngBibles(i).Title.Replace(".txt", "")
            fProg.ProgressBar1.Value += 1
            Application.DoEvents()
        Next i
        fProg.Dispose()
        fProg = Nothing
    End Sub
End Class
