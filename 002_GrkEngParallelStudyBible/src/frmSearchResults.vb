''' <summary>
''' Defines a Windows Forms window that adds no members here, inheriting everything from Form.
''' </summary>
Public Class frmSearchResults : Inherits System.Windows.Forms.Form

End Class
