Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.GarraLor.frmInterface
        End Sub
    End Class
End Namespace
