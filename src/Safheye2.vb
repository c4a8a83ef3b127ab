''' <summary>
''' Handles tab clicks and two child-control events so that Asamy1, ShoroMohasebatRejimyVaLaghary1
''' and MohasebehShakhesha1 take turns in front, and MohasebehShakhesha1 is hidden whenever either
''' of the others is shown.
''' </summary>
Public Class Safheye2

    Public Sub AmadehSazi()
        Tab1.EntekhaTabShomareh(1)
        Asamy1.AmadehSazi()
        MohasebehShakhesha1.Visible = False
        Asamy1.BringToFront()
        Asamy1.Visible = True
    End Sub


    Private Sub Tab1_ClickTab1() Handles Tab1.ClickTab1
        Asamy1.AmadehSazi()
        MohasebehShakhesha1.Visible = False
        Asamy1.BringToFront()
        Asamy1.Visible = True
    End Sub

    Private Sub Tab1_ClickTab2() Handles Tab1.ClickTab2
        Asamy1.Visible = False
        MohasebehShakhesha1.Visible = False
        ShoroMohasebatRejimyVaLaghary1.BringToFront()
    End Sub

    ''' <summary>
    ''' Calls AmadehSazi before raising and showing the control, so it is shown only after that call
    ''' returns.
    ''' </summary>
    Private Sub ShoroMohasebatRejimyVaLaghary1_ShoroClickShod() Handles ShoroMohasebatRejimyVaLaghary1.ShoroClickShod
        MohasebehShakhesha1.AmadehSazi()
        Application.DoEvents()
        MohasebehShakhesha1.BringToFront()
        MohasebehShakhesha1.Visible = True
    End Sub

    ''' <summary>
    ''' Returning hides the control and raises ShoroMohasebatRejimyVaLaghary1 again, as tab 2 does.
    ''' </summary>
    Private Sub MohasebehShakhesha1_BargashtClickShod() Handles MohasebehShakhesha1.BargashtClickShod
        MohasebehShakhesha1.Visible = False
        ShoroMohasebatRejimyVaLaghary1.BringToFront()
    End Sub
End Class
