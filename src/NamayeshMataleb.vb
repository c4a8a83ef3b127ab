''' <summary>
''' Shows one article: heading, title, text in a scrollable panel, and source. The panel's
''' background follows the settings page.
''' </summary>
Public Class NamayeshMataleb

    Public Event BarghashtClickShod()
    Public Event FehrestMatalebClickShod()

    ' The open article, kept for its favourites entry.
    Private OnvanJary As String = Nothing
    Private NamFileJary As String = Nothing
    Private ShomarehMaghalehJary As String = Nothing

    ''' <summary>
    ''' Reads article ShomarehMaghaleh from NamFile.xml in the install folder, e.g. "medicalssl"
    ''' and "3" read "/medicalssl/medicalssl3/title", "text" and "source". A read failure leaves
    ''' them empty and the favourites button off.
    ''' </summary>
    Public Sub AmadehSazi(ByVal Onvan As String, ByVal NamFile As String, ByVal ShomarehMaghaleh As String)
        OnvanJary = Onvan
        NamFileJary = NamFile
        ShomarehMaghalehJary = ShomarehMaghaleh
        lblOnvan.Text = Onvan
        lblOnvanMaghaleh.Text = Nothing
        lblMatn.Text = Nothing
        Dim Manba As String = Nothing
        Try
            ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\" & NamFile & ".xml")
            Dim Masir As String = "/" & NamFile & "/" & NamFile & ShomarehMaghaleh
            lblOnvanMaghaleh.Text = Trim(ReadXML.ReadNode(Masir & "/title"))
            lblMatn.Text = Trim(ReadXML.ReadNode(Masir & "/text"))
            Manba = Trim(ReadXML.ReadNode(Masir & "/source"))
        Catch ex As Exception
        End Try
        lblManba.Text = "منبع : " & Manba
        lblManba.Visible = My.Settings.NamyeshManba AndAlso Manba <> ""
        ChidanMatn()
        TanzimBackMatn()
        btnAfzodanBeAlaghehMandyha.Enabled = lblOnvanMaghaleh.Text <> "" AndAlso _
            Not My.Settings.AlaghehMandyha.Contains(MaghalehAlaghehMandy())
    End Sub

    ''' <summary>
    ''' Sizes the text label to its wrapped text, so the panel scrolls only when it is longer than
    ''' the panel. The vertical scroll bar sits on the left in right-to-left mode.
    ''' </summary>
    Private Sub ChidanMatn()
        pnlMatn.AutoScrollPosition = New Point(0, 0)
        lblMatn.Location = New Point(6, 6)
        Dim Pahna As Integer = pnlMatn.Width - 12
        PahnaMatn(Pahna)
        If lblMatn.Height + 12 > pnlMatn.Height Then
            PahnaMatn(Pahna - SystemInformation.VerticalScrollBarWidth)
        End If
    End Sub

    ''' <summary>
    ''' Fixes the auto-sized label's width, so only its height follows the wrapped text.
    ''' </summary>
    Private Sub PahnaMatn(ByVal Pahna As Integer)
        lblMatn.MinimumSize = New Size(Pahna, 0)
        lblMatn.MaximumSize = New Size(Pahna, 0)
    End Sub

    ''' <summary>
    ''' EstefadehAzAksBarayBackMaghaleh "0" means the colour ColorBackMaghaleh, any other value a
    ''' picture path, and empty the placeholder BackMaghaleha.jpg. A picture that cannot be read
    ''' leaves a white panel.
    ''' </summary>
    Private Sub TanzimBackMatn()
        Dim AksGhably As Image = pnlMatn.BackgroundImage
        pnlMatn.BackgroundImage = Nothing
        If AksGhably IsNot Nothing Then AksGhably.Dispose()
        If My.Settings.EstefadehAzAksBarayBackMaghaleh = "0" Then
            pnlMatn.BackColor = My.Settings.ColorBackMaghaleh
        Else
            Dim MasirAks As String = My.Settings.EstefadehAzAksBarayBackMaghaleh
            If MasirAks = Nothing Then
                MasirAks = MotghayrhayEshteraky.MahlNasbBarnameh & "\BackMaghaleha.jpg"
            End If
            pnlMatn.BackColor = Color.White
            Try
                ' A copy is shown, so the file is not kept open.
                Using Jaryan As IO.Stream = IO.File.OpenRead(MasirAks)
                    Using Aks As Image = Image.FromStream(Jaryan)
                        pnlMatn.BackgroundImage = New Bitmap(Aks)
                    End Using
                End Using
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' "file|article number|title|heading", the four fields Alaghemandyha splits on "|".
    ''' </summary>
    Private Function MaghalehAlaghehMandy() As String
        Return NamFileJary & "|" & ShomarehMaghalehJary & "|" & lblOnvanMaghaleh.Text & "|" & OnvanJary
    End Function

    Private Sub btnAfzodanBeAlaghehMandyha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAfzodanBeAlaghehMandyha.Click
        Dim Maghaleh As String = MaghalehAlaghehMandy()
        If Not My.Settings.AlaghehMandyha.Contains(Maghaleh) Then
            My.Settings.AlaghehMandyha.Add(Maghaleh)
            My.Settings.Save()
        End If
        btnAfzodanBeAlaghehMandyha.Enabled = False
    End Sub

    Private Sub btnFehrestMataleb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFehrestMataleb.Click
        RaiseEvent FehrestMatalebClickShod()
    End Sub

    Private Sub picBargashtBeSafheyGhabl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBargashtBeSafheyGhabl.Click
        RaiseEvent BarghashtClickShod()
    End Sub

    Private Sub picBargashtBeSafheyGhabl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBargashtBeSafheyGhabl.MouseLeave
        picBargashtBeSafheyGhabl.Image = My.Resources.picBarghshtBeSafheyGhablPishfarz
    End Sub

    Private Sub picBargashtBeSafheyGhabl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBargashtBeSafheyGhabl.MouseMove
        picBargashtBeSafheyGhabl.Image = My.Resources.picBarghshtBeSafheyGhablMouseMove
    End Sub

End Class
