Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JT_Config.frmInterface
        End Sub
    End Class
End Namespace
