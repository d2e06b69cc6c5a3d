Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.StoreTP.TPcalc
        End Sub
    End Class
End Namespace
