Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Greek_Comparison_Bible.frmMDI
        End Sub

    End Class

End Namespace
