Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TML_Installer.Form1
        End Sub
    End Class
End Namespace
