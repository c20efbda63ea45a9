Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CriarCrachas.frmCrachas
        End Sub

    End Class

End Namespace
