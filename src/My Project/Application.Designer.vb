Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SalnamehSalamat.frmMain
        End Sub
    End Class
End Namespace
