Partial Public Class frmNotes
    Inherits System.Windows.Forms.Form

End Class
