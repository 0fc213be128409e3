''' <summary>
''' Holds ten reference numbers and how many are in use, starting at one.
''' </summary>
Public Class ReferenceObj
    Const MaxNumberOfRefs As Integer = 9
    Public NumberOfRefs As Integer = 1
    Public Refs(MaxNumberOfRefs) As Integer
End Class
