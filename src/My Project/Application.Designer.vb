Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.UE3_Launcher.UE3_Launcher
        End Sub
    End Class
End Namespace
