''' <summary>
''' Acts as a menu control: three buttons and a settings button raise events for the host to handle,
''' the first three after an optional sound, and every button and both arrow pictures swap images
''' while hovered. It also steps through titles stored in details.xml under MahlNasbBarnameh,
''' showing one at a time in lblTip. lblTip.Tag holds the current 1-based entry number, and both
''' arrow pictures hold the entry count in their Tag, so AmadehSazi must run before either arrow is
''' clicked. Each arrow click reopens the file through ReadXML before reading a node.
''' </summary>
Public Class SafhehyNokhost
#Region "EventDeclared"
    Public Event Safhey1Click()
    Public Event Safhey2Click()
    Public Event Safhey3Click()
    Public Event TanzimatClick()

#End Region
#Region "MethodDeclared"
    ''' <summary>
    ''' Shows the first entry's title and stores the count read from /details/info/tedad on both
    ''' arrows, which later use it as the wrap-around bound.
    ''' </summary>
    Public Sub AmadehSazi()
        ReadXML.openXml(MahlNasbBarnameh & "\details.xml")
        lblTip.Tag = 1
        lblTip.Text = ReadXML.ReadNode("/details/details1/title")
        Dim Tedad As String = ReadXML.ReadNode("/details/info/tedad")
        picBady.Tag = Tedad
        picGhably.Tag = Tedad
        Tedad = Nothing

    End Sub
    Private Sub PakhshSeda()
        ' Plays only when the PakhshESeda flag is True; Background mode starts the sound without
        ' waiting, so the click's event is raised straight after.
        If PakhshESeda = True Then
            My.Computer.Audio.Play(MahlNasbBarnameh & "\Sounds\titr.wav", AudioPlayMode.Background)
        End If
    End Sub
#End Region
#Region "EventSub"
    Private Sub Btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn1.Click
        PakhshSeda()
        RaiseEvent Safhey1Click()
    End Sub
    Private Sub Btn1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn1.MouseLeave
        Btn1.BackgroundImage = My.Resources.BtnSafheyNokhostPishfarz
        Btn1.Image = My.Resources.TaghvimroozRoozshomarFalnamehSeyah
    End Sub
    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over the button, swapping in the highlighted
    ''' images, and MouseLeave restores the defaults; the same pairing holds for the other buttons
    ''' and pictures.
    ''' </summary>
    Private Sub Btn1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn1.MouseMove
        Btn1.BackgroundImage = My.Resources.BtnSafheyNokhostMouseMove
        Btn1.Image = My.Resources.TaghvimroozRoozshomarFalnamehSefyd
    End Sub
    Private Sub Btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn2.Click
        PakhshSeda()
        RaiseEvent Safhey2Click()
    End Sub
    Private Sub Btn2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn2.MouseLeave
        Btn2.BackgroundImage = My.Resources.BtnSafheyNokhostPishfarz
        Btn2.Image = My.Resources.EsmMohasebehRejimySeyah
    End Sub
    Private Sub Btn2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn2.MouseMove
        Btn2.BackgroundImage = My.Resources.BtnSafheyNokhostMouseMove
        Btn2.Image = My.Resources.EsmMohasebehRejimySefyd
    End Sub
    Private Sub Btn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn3.Click
        PakhshSeda()
        RaiseEvent Safhey3Click()
    End Sub
    Private Sub Btn3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn3.MouseLeave
        Btn3.BackgroundImage = My.Resources.BtnSafheyNokhostPishfarz
        Btn3.Image = My.Resources.RavanshenasyDastanakSeyah
    End Sub
    Private Sub Btn3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn3.MouseMove
        Btn3.BackgroundImage = My.Resources.BtnSafheyNokhostMouseMove
        Btn3.Image = My.Resources.RavanshenasyDastanakSefyd
    End Sub
    ''' <summary>
    ''' Unlike the three page buttons, this raises its event without playing the sound.
    ''' </summary>
    Private Sub btnTanzimat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTanzimat.Click
        RaiseEvent TanzimatClick()
    End Sub
    Private Sub btnTanzimat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTanzimat.MouseLeave
        btnTanzimat.BackgroundImage = My.Resources.btnTanzimatPishfarz
    End Sub
    Private Sub btnTanzimat_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTanzimat.MouseMove
        btnTanzimat.BackgroundImage = My.Resources.btnTanzimatMouseMove
    End Sub
    ''' <summary>
    ''' Steps back one entry, wrapping from the first to the last: with a count of 5 and lblTip.Tag
    ''' at 1 it shows details5's title and sets the tag to 5, while at 3 it shows details2.
    ''' </summary>
    Private Sub picGhably_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGhably.Click
        ReadXML.openXml(MahlNasbBarnameh & "\details.xml")
        If lblTip.Tag = 1 Then
            lblTip.Text = ReadXML.ReadNode("/details/details" & picGhably.Tag & "/title")
            lblTip.Tag = picGhably.Tag
        Else
            ' The entry number is built into the XPath, so /details/detailsN/title has to exist
            ' for every N from 1 to the count.
            lblTip.Text = ReadXML.ReadNode("/details/details" & lblTip.Tag - 1 & "/title")

            lblTip.Tag = lblTip.Tag - 1
        End If
    End Sub
    Private Sub picGhably_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGhably.MouseLeave
        picGhably.Image = My.Resources.picEtlaatGhablyPishfazrz
    End Sub
    Private Sub picGhably_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picGhably.MouseMove
        picGhably.Image = My.Resources.picEtlaatGhablyMouseMove
    End Sub
    ''' <summary>
    ''' Steps forward, wrapping from the last entry to the first: with a count of 5, Tag 5 shows
    ''' details1 and resets to 1, while Tag 2 shows details3 and becomes 3.
    ''' </summary>
    Private Sub picBady_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBady.Click
        ReadXML.openXml(MahlNasbBarnameh & "\details.xml")
        If lblTip.Tag = picBady.Tag Then
            lblTip.Text = ReadXML.ReadNode("/details/details1/title")
            lblTip.Tag = 1
        Else
            lblTip.Text = ReadXML.ReadNode("/details/details" & lblTip.Tag + 1 & "/title")
            lblTip.Tag = lblTip.Tag + 1
        End If
    End Sub
    Private Sub picBady_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBady.MouseLeave
        picBady.Image = My.Resources.picEtlaatBadyPishfarz
    End Sub
    Private Sub picBady_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBady.MouseMove
        picBady.Image = My.Resources.picEtlaatBadyMouseMove
    End Sub
#End Region

End Class
