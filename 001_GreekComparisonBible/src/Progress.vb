''' <summary>
''' Holds the shared progress form that ReferenceLibrary shows while loading.
''' </summary>
Module Progress
    Public fProg As frmProgress
End Module
