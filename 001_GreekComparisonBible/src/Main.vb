Module Main

    ''' <summary>
    ''' The array index is the book number used by UpdateRef, GoToReference and the English book
    ''' codes (code 40 is index 0).
    ''' </summary>
    Public BooksOfBible() As String = New String() {"Matthew", "Mark", "Luke", "John", "Acts", "Romans", _
    "1 Corinthians", "2 Corinthians", "Galatians", "Ephesians", "Philippians", "Colossians", "1 Thessalonians", _
    "2 Thessalonians", "1 Timothy", "2 Timothy", "Titus", "Philemon", "Hebrews", "James", "1 Peter", "2 Peter", _
    "1 John", "2 John", "3 John", "Jude", "Revelation"}

    Public ReferenceLib As ReferenceLibrary
    Public CBook, CChapter, CVerse As Integer  'for general access
    Public GreekNumbers As Boolean
    Public Parsing As Boolean

    ''' <summary>
    ''' Book is an index into BooksOfBible; chapter and verse start at 1. Every browser window of f
    ''' redraws on its next timer tick.
    ''' </summary>
    Public Sub UpdateRef(ByVal book As Integer, ByVal chap As Integer, ByVal vrs As Integer, ByVal f As frmMDI)
        CBook = book
        CChapter = chap
        CVerse = vrs
        For Each child As Form In f.MdiChildren
            If TypeOf child Is frmBrowser Then CType(child, frmBrowser).DoUpdate = True
        Next
    End Sub

End Module
