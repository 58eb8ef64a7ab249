Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NegaMaruta.FormTest
        End Sub
    End Class
End Namespace
