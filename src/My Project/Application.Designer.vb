Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FechaOtorgar.FormMDI
        End Sub
    End Class
End Namespace
