Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RENVAREN.FrmMain
        End Sub
    End Class
End Namespace
