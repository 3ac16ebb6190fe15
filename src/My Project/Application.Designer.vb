Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SPuWa.SPuWa
        End Sub
    End Class
End Namespace
