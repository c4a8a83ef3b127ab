Namespace My
    Partial Friend Class MyApplication
        Public Sub New()
            ' Visual styles, which ListView groups (the story shelf's star headers) need.
            Me.EnableVisualStyles = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SalnamehSalamat.frmMain
        End Sub
    End Class
End Namespace
