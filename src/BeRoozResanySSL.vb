''' <summary>
''' Shows a download step and then an update page, using two child controls. AmadehSazi hides
''' BeRoozResan1 and shows the prepared DaryaftFileBeRoozResany1. When that control raises
''' PayanDaryaft, BeRoozResan1 prepares its files and loads a fixed page. Its BargashtClickShod is
''' passed on unchanged.
''' </summary>
Public Class BeRoozResanySSL

    Public Sub AmadehSazi()

        BeRoozResan1.Visible = False

        DaryaftFileBeRoozResany1.AmadehSazi()
        DaryaftFileBeRoozResany1.BringToFront()
        DaryaftFileBeRoozResany1.Visible = True

    End Sub

    Private Sub DaryaftFileBeRoozResany1_BargashtClickShod() Handles DaryaftFileBeRoozResany1.BargashtClickShod
        RaiseEvent BargashtClickShod()
    End Sub

    Private Sub DaryaftFileBeRoozResany1_PayanDaryaft() Handles DaryaftFileBeRoozResany1.PayanDaryaft

        BeRoozResan1.AmadehSaziFilehyGhabelDownload()
        Application.DoEvents()

        BeRoozResan1.BringToFront()
        BeRoozResan1.Visible = True

        BeRoozResan1.WebBrowser1.Url = New Uri("http://www.quasatro.example/MyFiles/ssl.html")

    End Sub

    Public Event BargashtClickShod()

End Class
