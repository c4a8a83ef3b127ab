' A user control that shows one panel at a time, chosen by a row of image buttons, and keeps the
' chosen button highlighted. Each Click handler restyles the buttons, stores its Shakhesha value
' in ShakhesJari and brings its panel to the front of the z-order. The MouseMove and MouseLeave
' handlers read ShakhesJari to swap hover and default images on the other buttons, so the selected
' button keeps its highlight.
Partial Public Class MohasebehShakhesha
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets all six named buttons to white text and the default image, then gives the passed button
    ''' GreenYellow text and the hover image. The highlight must come last because the passed button
    ''' is one of the six and would otherwise be reset.
    ''' </summary>
    Private Sub BargashtDokmehayGhablBeHalatAvalyeh(ByVal btn As Button)
        btnCharbyeBAdan.ForeColor = Color.White
        btnCharbyeBAdan.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        btnMasrafKalory.ForeColor = Color.White
        btnMasrafKalory.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        btnTaeinJoseh.ForeColor = Color.White
        btnTaeinJoseh.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        btnTodeyeAzoleh.ForeColor = Color.White
        btnTodeyeAzoleh.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        btnTodeyeBadan.ForeColor = Color.White
        btnTodeyeBadan.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        btnVaznIdehal.ForeColor = Color.White
        btnVaznIdehal.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        btn.ForeColor = Color.GreenYellow
        btn.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove
    End Sub
    ''' <summary>
    ''' Styling is reset before ShakhesJari changes. The hover handlers compare against ShakhesJari,
    ''' so from here on they leave this button's highlight alone.
    ''' </summary>
    Private Sub btnVaznIdehal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVaznIdehal.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnVaznIdehal)
        ShakhesJari = Shakhesha.VaznIdehal
        PanelVaznIdehal.BringToFront()
    End Sub
    Private Sub btnVaznIdehal_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVaznIdehal.MouseLeave
        ' The empty branch is intentional: the selected button keeps its hover image when the
        ' pointer leaves. Example: VaznIdehal is selected, and the pointer passes over TodeyeBadan
        ' and leaves it. TodeyeBadan goes hover, then back to default, while VaznIdehal stays
        ' highlighted.
        If ShakhesJari = Shakhesha.VaznIdehal Then

        Else
            btnVaznIdehal.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        End If
    End Sub
    Private Sub btnVaznIdehal_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnVaznIdehal.MouseMove
        ' MouseMove fires repeatedly while the pointer moves. On a non-selected button it
        ' reassigns the same hover image each time. The selected button already shows that image,
        ' so it is skipped.
        If ShakhesJari = Shakhesha.VaznIdehal Then

        Else
            btnVaznIdehal.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove
        End If
    End Sub
    ''' <summary>
    ''' Same order as the other Click handlers: reset styling, record the selection, then show the
    ''' panel.
    ''' </summary>
    Private Sub btnTodeyeBadan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodeyeBadan.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnTodeyeBadan)
        ShakhesJari = Shakhesha.TodeyeBadan
        PanelTodeyeBadan.BringToFront()
    End Sub
    Private Sub btnTodeyeBadan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTodeyeBadan.MouseLeave
        ' TodeyeBadan keeps its highlight on leave only while ShakhesJari equals TodeyeBadan.
        If ShakhesJari = Shakhesha.TodeyeBadan Then

        Else
            btnTodeyeBadan.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        End If
    End Sub
    Private Sub btnTodeyeBadan_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTodeyeBadan.MouseMove
        If ShakhesJari = Shakhesha.TodeyeBadan Then

        Else
            btnTodeyeBadan.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove
        End If
    End Sub
    ''' <summary>
    ''' The button field is spelled btnCharbyeBAdan, but its panel is PanelCharbyBadan.
    ''' </summary>
    Private Sub btnCharbyeBAdan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCharbyeBAdan.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnCharbyeBAdan)
        ShakhesJari = Shakhesha.CharbyeBadan
        PanelCharbyBadan.BringToFront()
    End Sub
    Private Sub btnCharbyeBAdan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCharbyeBAdan.MouseLeave
        If ShakhesJari = Shakhesha.CharbyeBadan Then

        Else
            btnCharbyeBAdan.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        End If
    End Sub
    Private Sub btnCharbyeBAdan_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCharbyeBAdan.MouseMove
        If ShakhesJari = Shakhesha.CharbyeBadan Then

        Else
            btnCharbyeBAdan.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove
        End If
    End Sub
    ''' <summary>
    ''' After this runs, the MasrafKalory hover handlers stop changing this button's image until
    ''' another button is clicked.
    ''' </summary>
    Private Sub btnMasrafKalory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasrafKalory.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnMasrafKalory)
        ShakhesJari = Shakhesha.MasrafKalory
        PanelMasrafKalory.BringToFront()
    End Sub
    Private Sub btnMasrafKalory_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMasrafKalory.MouseLeave
        If ShakhesJari = Shakhesha.MasrafKalory Then

        Else
            btnMasrafKalory.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz
        End If
    End Sub
    Private Sub btnMasrafKalory_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMasrafKalory.MouseMove
        If ShakhesJari = Shakhesha.MasrafKalory Then

        Else
            btnMasrafKalory.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove
        End If
    End Sub
    Private Sub btnTodeyeAzoleh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodeyeAzoleh.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnTodeyeAzoleh)
        ShakhesJari = Shakhesha.TodeyeAzoleh
        ' BringToFront lifts PanelTodeyeAzoleh above its sibling controls, so it covers any other
        ' panel in the same area.
        PanelTodeyeAzoleh.BringToFront()
    End Sub

End Class
