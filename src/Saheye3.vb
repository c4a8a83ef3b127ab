''' <summary>
''' Switches a tab strip and four child panels so that only one panel is in front at a time. Tab 1
''' brings EntekhabAzmoonRavanShenasy1 forward, and a choice made there loads
''' GerftanAzmoonRavanshenasy1 with an XML file name. Tab 2 brings EntekhabKetab1 forward, and a
''' choice made there loads NamyeshKetab1. Each back event hides its panel and returns to the list
''' that opened it. The BeRoozResany event of the selection panel is re-raised outward for the host
''' to handle.
''' </summary>
Public Class Saheye3

    ''' <summary>
    ''' Resets the page to tab 1. This matches the ClickTab1 path, but it also selects the tab on
    ''' the strip itself.
    ''' </summary>
    Public Sub AmadehSazi()

        Me.Tab1.EntekhaTabShomareh(1)
        Me.NamyeshKetab1.Visible = False
        Me.GerftanAzmoonRavanshenasy1.Visible = False

        Me.EntekhabAzmoonRavanShenasy1.AmadehSazi()
        Me.EntekhabAzmoonRavanShenasy1.BringToFront()

    End Sub

    Private Sub Tab1_ClickTab1() Handles Tab1.ClickTab1

        Me.NamyeshKetab1.Visible = False
        Me.GerftanAzmoonRavanshenasy1.Visible = False
        Me.EntekhabKetab1.Visible = False
        Me.EntekhabAzmoonRavanShenasy1.AmadehSazi()
        Me.EntekhabAzmoonRavanShenasy1.BringToFront()

    End Sub

    Private Sub Tab1_ClickTab2() Handles Tab1.ClickTab2

        Me.NamyeshKetab1.Visible = False
        Me.GerftanAzmoonRavanshenasy1.Visible = False
        ' The list is prepared while still hidden, so it is already filled when it appears.
        Me.EntekhabKetab1.AmadehSazi()
        ' DoEvents runs queued messages, including paints and user clicks, before the panel shows,
        ' so a click here can re-enter these handlers; if another tab was picked meanwhile, it stays.
        Application.DoEvents()
        If Me.Tab1.BackgroundImage.Tag <> "Tab2" Then Exit Sub
        Me.EntekhabKetab1.Visible = True
        Me.EntekhabKetab1.BringToFront()

    End Sub

    Private Sub EntekhabAzmoonRavanShenasy1_AzmoonEntekhabShod(ByVal NamFileXmlAzmoon As String) _
    Handles EntekhabAzmoonRavanShenasy1.AzmoonEntekhabShod

        ' The file name is loaded before the panel is shown, and DoEvents lets pending paints
        ' finish first.
        Me.GerftanAzmoonRavanshenasy1.AmadehSazi(NamFileXmlAzmoon)
        Application.DoEvents()
        Me.GerftanAzmoonRavanshenasy1.BringToFront()
        Me.GerftanAzmoonRavanshenasy1.Visible = True

    End Sub

    Private Sub GerftanAzmoonRavanshenasy1_BargashtClickShod() _
    Handles GerftanAzmoonRavanshenasy1.BargashtClickShod


        Me.NamyeshKetab1.Visible = False
        ' Focus moves to the start button before the test panel hides, so it does not stay on a
        ' hidden control.
        Me.EntekhabAzmoonRavanShenasy1.btnShoroAzmoon.Focus()
        Application.DoEvents()
        Me.GerftanAzmoonRavanshenasy1.Visible = False
        Me.EntekhabAzmoonRavanShenasy1.BringToFront()

    End Sub

    Private Sub EntekhabKetab1_DastanakEntekhabShod(ByVal NamLatinDastanak As String, _
    ByVal FehrstKetabha As System.Windows.Forms.AutoCompleteStringCollection) _
    Handles EntekhabKetab1.DastanakEntekhabShod

        Me.NamyeshKetab1.AmadehSazi(NamLatinDastanak, FehrstKetabha)
        Application.DoEvents()
        Me.NamyeshKetab1.BringToFront()
        Me.NamyeshKetab1.Visible = True

    End Sub

    Private Sub NamyeshKetab1_BargashtClickShod() _
    Handles NamyeshKetab1.BargashtClickShod

        Me.NamyeshKetab1.Visible = False
        Me.GerftanAzmoonRavanshenasy1.Visible = False
        ' Returning calls ChidanKetabDarGhafaseh instead of AmadehSazi, so the list is rearranged
        ' rather than prepared from scratch.
        Me.EntekhabKetab1.ChidanKetabDarGhafaseh()
        Application.DoEvents()
        Me.EntekhabKetab1.Visible = True
        Me.EntekhabKetab1.BringToFront()

    End Sub

    Private Sub EntekhabAzmoonRavanShenasy1_BeRoozResany() _
    Handles EntekhabAzmoonRavanShenasy1.BeRoozResany

        ' Nothing here reacts to this event; it only relays it to whatever handles
        ' BoroBeSafheyBeRoozResanySSL.
        RaiseEvent BoroBeSafheyBeRoozResanySSL()

    End Sub

    Public Event BoroBeSafheyBeRoozResanySSL()

End Class
