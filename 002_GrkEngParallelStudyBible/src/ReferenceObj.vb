''' <summary>
''' Holds twenty reference slots, 0 to 19, each pairing a number in Refs with a language in RefLang;
''' NumberOfRefs starts at one.
''' </summary>
Public Class ReferenceObj
    Public NumberOfRefs As Integer
    Const MaxNumberOfRefs As Integer = 19
    Public Refs(MaxNumberOfRefs) As Integer
    Public RefLang(MaxNumberOfRefs) As BrowserLanguageStyle

    Enum BrowserLanguageStyle
        Greek = 0
        English = 1
        Latin = 2
        Other = 3
    End Enum

    Public Sub New()
        NumberOfRefs = 1
    End Sub

End Class
