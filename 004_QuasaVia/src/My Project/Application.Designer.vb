Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.QuasaVia.QuasaVia
        End Sub
    End Class
End Namespace
