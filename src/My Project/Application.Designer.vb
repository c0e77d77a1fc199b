Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.jsetup.MainFormFullVerSetup
        End Sub
    End Class
End Namespace
