''' <summary>
''' Presents a menu of article groups. Each of the four tabs on TabNero10FehrestMataleb loads up to
''' four subtopic buttons: a button's Tag holds an XML file base name and its Image.Tag holds a
''' display title. Clicking a button highlights it, stores its index in panelBtn.Tag and fills five
''' labels with article titles taken from that file. Clicking a label, or picking an article in
''' JostojogarMataleb1, opens it in NamayeshMataleb1 with the header NamTabagheh &amp; " - " &amp;
''' NamZirTabagheh. Until a tab handler and a button click have set those two fields, the header is
''' just " - ". The search and interest pictures hide the menu panels and show JostojogarMataleb1
''' with ShortcutFehrestMataleb1, or Alaghemandyha1, in their place.
''' </summary>
Public Class FehrestMataleb

    Public Event MaghalehEntekhabShod(ByVal NamFileXMl As String, ByVal ShomarehyMaghaleh As String, ByVal MasirMaghaleh As String)

    ''' <summary>
    ''' The values 1 to 4 match the tab numbers that BoroBeSafhehy passes to EntekhaTabShomareh, and
    ''' each ClickTab handler stores the matching member.
    ''' </summary>
    Public Enum SafhehJary As Integer
        Pezeshky = 1
        RavanShenasy = 2
        EtelaatDaroey = 3
        Omoomi = 4
    End Enum

    ''' <summary>
    ''' Each tab handler sets this to the group whose subtopics are currently loaded.
    ''' </summary>
    Dim SafhehJaryFehrestMataleb As SafhehJary

    ''' <summary>
    ''' Group title, set by each tab handler. It is the left half of the header given to
    ''' NamayeshMataleb1 by the label and search paths.
    ''' </summary>
    Dim NamTabagheh As String = Nothing
    ''' <summary>
    ''' Subtopic title, copied from the chosen button's Image.Tag by button clicks and shortcut tab
    ''' clicks. It is the right half of the article header.
    ''' </summary>
    Dim NamZirTabagheh As String = Nothing
    ''' <summary>
    ''' Starts as True, so PakhshSeda plays its sound until SedaPakhshSahvad is set to False.
    ''' </summary>
    Dim PakhshSedaValue As Boolean = True

    Public Property SedaPakhshSahvad() As Boolean
        Get
            Return PakhshSedaValue
        End Get
        Set(ByVal value As Boolean)
            PakhshSedaValue = value
        End Set
    End Property

    ''' <summary>
    ''' Plays titr.wav from the Sounds folder under MotghayrhayEshteraky.MahlNasbBarnameh.
    ''' Background mode returns at once, so the caller is not held while the sound plays.
    ''' </summary>
    Private Sub PakhshSeda()
        If PakhshSedaValue Then
            My.Computer.Audio.Play(MotghayrhayEshteraky.MahlNasbBarnameh & "\Sounds\titr.wav", AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' Fills the five labels with article titles from the file NamFileXML. For example, "helpssl"
    ''' opens "&lt;MahlNasbBarnameh&gt;\helpssl.xml" and reads the count at "/helpssl/info/tedad".
    ''' Drawing 3 reads the title at "/helpssl/helpssl3/title" and tags that label "helpssl|3". Any
    ''' exception is caught and dropped. Labels are filled in order, so a failure leaves every later
    ''' label with the empty text set at the start.
    ''' </summary>
    Private Sub PanjtaMatlabEtefaghy(ByVal NamFileXML As String)
        Try
            ' Clearing first means a failed load leaves blank labels, and the click handlers treat
            ' blank text as nothing to open.
            lblMatlabTasadofy1.Text = Nothing
            lblMatlabTasadofy2.Text = Nothing
            lblMatlabTasadofy3.Text = Nothing
            lblMatlabTasadofy4.Text = Nothing
            lblMatlabTasadofy5.Text = Nothing
            openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\" & NamFileXML & ".xml")
            Dim Tedad As Integer = CInt(ReadNode("/" & NamFileXML & "/info/tedad"))
            ' Five slots, indexes 0 to 4, all Nothing at first. The IndexOf check below therefore
            ' only matches numbers that were already drawn.
            Dim ArrShomarehMaghalat(4) As String
            Dim ShomarehTasadofy As String = Nothing
            ' With at least six articles, five distinct numbers are drawn. Otherwise the first
            ' five numbers are used in order.
            If Tedad >= 6 Then
                For i As Byte = 0 To 4
                    ' Draws again whenever the number is already in the array. For example, if
                    ' slots hold "7" and "2" and a draw gives "7", the loop repeats until it gets
                    ' a new value.
                    Do
                        ShomarehTasadofy = RandomSelect(Tedad, 1)
                        Me.Text = ShomarehTasadofy
                    Loop While Array.IndexOf(ArrShomarehMaghalat, ShomarehTasadofy) <> -1
                    ArrShomarehMaghalat(i) = ShomarehTasadofy
                Next i
            Else
                ' Integers stored in the String array become "1" to "5" through VB's implicit
                ' conversion, so both branches give string numbers for the paths below.
                ArrShomarehMaghalat(0) = 1
                ArrShomarehMaghalat(1) = 2
                ArrShomarehMaghalat(2) = 3
                ArrShomarehMaghalat(3) = 4
                ArrShomarehMaghalat(4) = 5
            End If
            ' The title node sits under an element named file name plus number. Trim drops
            ' surrounding spaces. The Tag keeps "file|number", which the label click handlers
            ' split on "|".
            lblMatlabTasadofy1.Text = Trim(ReadNode("/" & NamFileXML & "/" & NamFileXML & ArrShomarehMaghalat(0) & "/title"))
            lblMatlabTasadofy1.Tag = NamFileXML & "|" & ArrShomarehMaghalat(0)
            lblMatlabTasadofy2.Text = Trim(ReadNode("/" & NamFileXML & "/" & NamFileXML & ArrShomarehMaghalat(1) & "/title"))
            lblMatlabTasadofy2.Tag = NamFileXML & "|" & ArrShomarehMaghalat(1)
            lblMatlabTasadofy3.Text = Trim(ReadNode("/" & NamFileXML & "/" & NamFileXML & ArrShomarehMaghalat(2) & "/title"))
            lblMatlabTasadofy3.Tag = NamFileXML & "|" & ArrShomarehMaghalat(2)
            lblMatlabTasadofy4.Text = Trim(ReadNode("/" & NamFileXML & "/" & NamFileXML & ArrShomarehMaghalat(3) & "/title"))
            lblMatlabTasadofy4.Tag = NamFileXML & "|" & ArrShomarehMaghalat(3)
            lblMatlabTasadofy5.Text = Trim(ReadNode("/" & NamFileXML & "/" & NamFileXML & ArrShomarehMaghalat(4) & "/title"))
            lblMatlabTasadofy5.Tag = NamFileXML & "|" & ArrShomarehMaghalat(4)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Resets all four subtopic buttons to their default look, then marks btn with black text and
    ''' its hover image. Buttons 1 and 2 use the Bala images and 3 and 4 the Zir images, so callers
    ''' pass True only for buttons 1 and 2. The reset runs before the marking, because the reverse
    ''' order would erase the mark.
    ''' </summary>
    Private Sub BargashtDokmehayGhablBeHalatAvalyeh(ByVal btn As Button, ByVal BtnBala As Boolean)
        btnOnvanMataleb1.ForeColor = Color.MintCream
        btnOnvanMataleb1.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebPishfarz
        btnOnvanMataleb2.ForeColor = Color.MintCream
        btnOnvanMataleb2.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebPishfarz
        btnOnvanMataleb3.ForeColor = Color.MintCream
        btnOnvanMataleb3.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebPishfarz
        btnOnvanMataleb4.ForeColor = Color.MintCream
        btnOnvanMataleb4.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebPishfarz

        btn.ForeColor = Color.Black
        If BtnBala Then
            btn.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebMouseMove
        Else
            btn.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebMouseMove
        End If
    End Sub

    ''' <summary>
    ''' Hands the selected subtopic's file name to JostojogarMataleb1 and selects the same tab
    ''' number on ShortcutFehrestMataleb1. The string in panelBtn.Tag is compared with integer cases
    ''' through VB's implicit conversion, so "3" matches Case 3. If no case matches, NamFileXML
    ''' keeps its previous value. The file is set before AmadehSazi so the search is prepared for
    ''' it. BringToFront stacks the shortcut strip and the search above the hidden panels.
    ''' </summary>
    Private Sub picNamyeshJostejoyeMataleb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNamyeshJostejoyeMataleb.Click
        Select Case panelBtn.Tag
            Case 1
                JostojogarMataleb1.NamFileXML = btnOnvanMataleb1.Tag
                ShortcutFehrestMataleb1.EntekhabTab(1)
            Case 2
                JostojogarMataleb1.NamFileXML = btnOnvanMataleb2.Tag
                ShortcutFehrestMataleb1.EntekhabTab(2)
            Case 3
                JostojogarMataleb1.NamFileXML = btnOnvanMataleb3.Tag
                ShortcutFehrestMataleb1.EntekhabTab(3)
            Case 4
                JostojogarMataleb1.NamFileXML = btnOnvanMataleb4.Tag
                ShortcutFehrestMataleb1.EntekhabTab(4)
        End Select
        JostojogarMataleb1.AmadehSazi()
        panelBtn.Visible = False
        PanelPic.Visible = False
        Alaghemandyha1.Visible = False
        ShortcutFehrestMataleb1.Visible = True
        ShortcutFehrestMataleb1.BringToFront()
        JostojogarMataleb1.Visible = True
        JostojogarMataleb1.BringToFront()
    End Sub

    ''' <summary>
    ''' Restores the default image when the pointer leaves. The MouseMove handler below swaps in the
    ''' hover image.
    ''' </summary>
    Private Sub picNamyeshJostejoyeMataleb_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNamyeshJostejoyeMataleb.MouseLeave
        picNamyeshJostejoyeMataleb.Image = My.Resources.NamyeshJostejoyeMatalebPishfarz
    End Sub
    Private Sub picNamyeshJostejoyeMataleb_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNamyeshJostejoyeMataleb.MouseMove
        picNamyeshJostejoyeMataleb.Image = My.Resources.NamyeshJostejoyeMatalebMousMove
    End Sub

    ''' <summary>
    ''' Highlights button 1 and records "1" in panelBtn.Tag, which the hover handlers and the search
    ''' click read. It stores the subtopic title, then loads random titles from the file named in
    ''' the button's Tag. Tab handlers call this directly so each group opens on its first subtopic.
    ''' </summary>
    Private Sub btnOnvanMataleb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb1.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnOnvanMataleb1, True)
        panelBtn.Tag = "1"

        NamZirTabagheh = btnOnvanMataleb1.Image.Tag
        PanjtaMatlabEtefaghy(btnOnvanMataleb1.Tag)
    End Sub
    ''' <summary>
    ''' The empty branch leaves the selected button's look alone. Only unselected buttons return to
    ''' their default image.
    ''' </summary>
    Private Sub btnOnvanMataleb1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb1.MouseLeave
        If panelBtn.Tag = "1" Then
        Else
            btnOnvanMataleb1.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebPishfarz
        End If
    End Sub
    ''' <summary>
    ''' Shows the hover image only on an unselected button, so the selected one keeps the look set
    ''' by BargashtDokmehayGhablBeHalatAvalyeh.
    ''' </summary>
    Private Sub btnOnvanMataleb1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOnvanMataleb1.MouseMove
        If panelBtn.Tag = "1" Then
        Else
            btnOnvanMataleb1.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebMouseMove
        End If

    End Sub

    ''' <summary>
    ''' Same steps as button 1, for index "2" and the upper image family.
    ''' </summary>
    Private Sub btnOnvanMataleb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb2.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnOnvanMataleb2, True)
        panelBtn.Tag = "2"

        NamZirTabagheh = btnOnvanMataleb2.Image.Tag
        PanjtaMatlabEtefaghy(btnOnvanMataleb2.Tag)
    End Sub
    Private Sub btnOnvanMataleb2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb2.MouseLeave
        If panelBtn.Tag = "2" Then
        Else
            btnOnvanMataleb2.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebPishfarz
        End If
    End Sub
    Private Sub btnOnvanMataleb2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOnvanMataleb2.MouseMove
        If panelBtn.Tag = "2" Then
        Else
            btnOnvanMataleb2.BackgroundImage = My.Resources.BackBtnBalaFehrestMatalebMouseMove
        End If

    End Sub

    ''' <summary>
    ''' Same steps for index "3", passing False so the lower Zir images are used.
    ''' </summary>
    Private Sub btnOnvanMataleb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb3.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnOnvanMataleb3, False)
        panelBtn.Tag = "3"

        NamZirTabagheh = btnOnvanMataleb3.Image.Tag
        PanjtaMatlabEtefaghy(btnOnvanMataleb3.Tag)
    End Sub
    Private Sub btnOnvanMataleb3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb3.MouseLeave
        If panelBtn.Tag = "3" Then
        Else
            btnOnvanMataleb3.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebPishfarz
        End If
    End Sub
    Private Sub btnOnvanMataleb3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOnvanMataleb3.MouseMove
        If panelBtn.Tag = "3" Then
        Else
            btnOnvanMataleb3.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebMouseMove
        End If

    End Sub

    ''' <summary>
    ''' Same steps for index "4", with the lower image family.
    ''' </summary>
    Private Sub btnOnvanMataleb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb4.Click
        BargashtDokmehayGhablBeHalatAvalyeh(btnOnvanMataleb4, False)
        panelBtn.Tag = "4"

        NamZirTabagheh = btnOnvanMataleb4.Image.Tag
        PanjtaMatlabEtefaghy(btnOnvanMataleb4.Tag)
    End Sub
    Private Sub btnOnvanMataleb4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnvanMataleb4.MouseLeave
        If panelBtn.Tag = "4" Then
        Else
            btnOnvanMataleb4.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebPishfarz
        End If
    End Sub
    Private Sub btnOnvanMataleb4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOnvanMataleb4.MouseMove
        If panelBtn.Tag = "4" Then
        Else
            btnOnvanMataleb4.BackgroundImage = My.Resources.BackBtnZirFehrestMatalebMouseMove
        End If
    End Sub

    ''' <summary>
    ''' Opens the article picked in the search, using the same header fields as the random labels.
    ''' </summary>
    Private Sub JostojogarMataleb1_MaghalehEntekhabShod(ByVal NamFile As String, ByVal ShomarehMaghaleh As String, ByVal OnvanMaghaleh As String) Handles JostojogarMataleb1.MaghalehEntekhabShod
        NamayeshMataleb1.AmadehSazi(NamTabagheh & " - " & NamZirTabagheh, NamFile, ShomarehMaghaleh)
        NamayeshMataleb1.BringToFront()
        NamayeshMataleb1.Visible = True
    End Sub
    ''' <summary>
    ''' Keeps each picture inside PanelPic enabled and visible only while the panel itself is
    ''' visible.
    ''' </summary>
    Private Sub PanelPic_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelPic.VisibleChanged
        If PanelPic.Visible Then
            For Each Ctrl As PictureBox In PanelPic.Controls
                If TypeOf (Ctrl) Is PictureBox Then
                    Ctrl.Enabled = True
                    Ctrl.Visible = True
                End If
            Next
        Else
            For Each Ctrl As PictureBox In PanelPic.Controls
                If TypeOf (Ctrl) Is PictureBox Then
                    Ctrl.Enabled = False
                    Ctrl.Visible = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Disabled controls do not take mouse input, so these two logo pictures do not react to clicks
    ''' or hover.
    ''' </summary>
    Private Sub FehrestMataleb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picEdamehNavarLOgoSalamat.Enabled = False
        picSalamatLogo.Enabled = False
    End Sub

    ''' <summary>
    ''' Selects the tab that matches Safheh, which raises that tab's ClickTab handler. The form then
    ''' grows to 496 by 420 if it is not already that height. For example, after SafhehRaKochakKon
    ''' has set the height to 287, this call restores 420.
    ''' </summary>
    Public Sub BoroBeSafhehy(ByVal Safheh As SafhehJary)
        Select Case Safheh
            Case SafhehJary.Pezeshky
                TabNero10FehrestMataleb.EntekhaTabShomareh(1)
            Case SafhehJary.RavanShenasy
                TabNero10FehrestMataleb.EntekhaTabShomareh(2)
            Case SafhehJary.EtelaatDaroey
                TabNero10FehrestMataleb.EntekhaTabShomareh(3)
            Case SafhehJary.Omoomi
                TabNero10FehrestMataleb.EntekhaTabShomareh(4)
        End Select
        If Me.Height <> 420 Then
            Me.Size = New Point(496, 420)
        End If
    End Sub
    ''' <summary>
    ''' Hides the article view and shrinks the form to 496 by 287. BoroBeSafhehy undoes the resize.
    ''' </summary>
    Public Sub SafhehRaKochakKon()
        NamayeshMataleb1.Visible = False
        Me.Size = New Point(496, 287)
    End Sub

    ''' <summary>
    ''' Hiding the viewer shows whatever panels were left visible beneath it.
    ''' </summary>
    Private Sub NamayeshMataleb1_BarghashtClickShod() Handles NamayeshMataleb1.BarghashtClickShod
        NamayeshMataleb1.Visible = False
    End Sub

    ''' <summary>
    ''' Returns to the first group whichever group the article came from.
    ''' </summary>
    Private Sub NamayeshMataleb1_FehrestMatalebClickShod() Handles NamayeshMataleb1.FehrestMatalebClickShod
        BoroBeSafhehy(SafhehJary.Pezeshky)
    End Sub

    ''' <summary>
    ''' Loads group 1. For each button it sets the image, then the title on Image.Tag, then the file
    ''' name on Tag. The image must be assigned first because the title is stored on the image
    ''' object. The same file names go to the shortcut tabs, so the search route and the menu route
    ''' read the same files. The handler ends by resetting the panels and simulating a click on
    ''' button 1.
    ''' </summary>
    Private Sub TabNero10FehrestMataleb_ClickTab1() Handles TabNero10FehrestMataleb.ClickTab1
        btnOnvanMataleb1.Image = My.Resources.OnvanDanstanyhayPezeshky
        btnOnvanMataleb1.Image.Tag = "دانستنی های پزشکی"
        btnOnvanMataleb1.Tag = "medicalssl"
        ShortcutFehrestMataleb1.ImageTab1 = My.Resources.P__pezeshki
        ShortcutFehrestMataleb1.Tab1.Tag = "medicalssl"


        btnOnvanMataleb2.Image = My.Resources.OnvanBardaryVaBachehdary
        btnOnvanMataleb2.Image.Tag = "راهنمای بارداری و بچه داری"
        btnOnvanMataleb2.Tag = "Pergnantssl"
        ShortcutFehrestMataleb1.ImageTab2 = My.Resources.P__baardari
        ShortcutFehrestMataleb1.Tab2.Tag = "Pergnantssl"

        btnOnvanMataleb3.Image = My.Resources.OnvanKomakhayAvalyehOrjansy
        btnOnvanMataleb3.Image.Tag = "کمک های اولیه ی اورژانسی"
        btnOnvanMataleb3.Tag = "helpssl"
        ShortcutFehrestMataleb1.ImageTab3 = My.Resources.P__orjansi
        ShortcutFehrestMataleb1.Tab3.Tag = "helpssl"

        btnOnvanMataleb4.Image = My.Resources.OnvanDargooshyBajavanan
        btnOnvanMataleb4.Image.Tag = "در گوشی ها با جوانان و ..."
        btnOnvanMataleb4.Tag = "onearssl"
        ShortcutFehrestMataleb1.ImageTab4 = My.Resources.P__daregoshi
        ShortcutFehrestMataleb1.Tab4.Tag = "onearssl"
        ShortcutFehrestMataleb1.TedadTabha = 4
        ' Shows every button again, which is needed because the group 4 handler hides button 4.
        For Each ctrl As Control In panelBtn.Controls
            If TypeOf ctrl Is Button Then
                ctrl.Visible = True
            End If
        Next
        panelBtn.Visible = True
        PanelPic.Visible = True
        Alaghemandyha1.Visible = False
        ShortcutFehrestMataleb1.Visible = False
        JostojogarMataleb1.Visible = False
        NamayeshMataleb1.Visible = False
        SafhehJaryFehrestMataleb = SafhehJary.Pezeshky
        NamTabagheh = "پزشکی"
        ' The direct call selects subtopic 1, records "1" in panelBtn.Tag and fills the random
        ' labels. The sender and arguments are not used by the handler.
        btnOnvanMataleb1_Click(Me, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Loads group 2 with the same steps and four different files.
    ''' </summary>
    Private Sub TabNero10FehrestMataleb_ClickTab2() Handles TabNero10FehrestMataleb.ClickTab2
        btnOnvanMataleb1.Image = My.Resources.OnvanEzdevajVaKhanevadeh
        btnOnvanMataleb1.Image.Tag = "ازدواج و خانواده"
        btnOnvanMataleb1.Tag = "familyssl"
        ShortcutFehrestMataleb1.ImageTab1 = My.Resources.R__ezdevaj
        ShortcutFehrestMataleb1.Tab1.Tag = "familyssl"


        btnOnvanMataleb2.Image = My.Resources.OnvanRavshhayMovafaghyat
        btnOnvanMataleb2.Image.Tag = "روش های موفقیت"
        btnOnvanMataleb2.Tag = "successl"
        ShortcutFehrestMataleb1.ImageTab2 = My.Resources.R__Movafagh
        ShortcutFehrestMataleb1.Tab2.Tag = "successl"

        btnOnvanMataleb3.Image = My.Resources.OnvanEkhtelalatRavany
        btnOnvanMataleb3.Image.Tag = "اختلالات روانی"
        btnOnvanMataleb3.Tag = "disorderssl"
        ShortcutFehrestMataleb1.ImageTab3 = My.Resources.R__ekhtelal
        ShortcutFehrestMataleb1.Tab3.Tag = "disorderssl"

        btnOnvanMataleb4.Image = My.Resources.OnvanMasaelGoonagoon
        btnOnvanMataleb4.Image.Tag = "مسائل گوناگون"
        btnOnvanMataleb4.Tag = "sundryssl"
        ShortcutFehrestMataleb1.ImageTab4 = My.Resources.R__gonagon
        ShortcutFehrestMataleb1.Tab4.Tag = "sundryssl"
        ShortcutFehrestMataleb1.TedadTabha = 4
        For Each ctrl As Control In panelBtn.Controls
            If TypeOf ctrl Is Button Then
                ctrl.Visible = True
            End If
        Next
        panelBtn.Visible = True
        PanelPic.Visible = True
        Alaghemandyha1.Visible = False
        ShortcutFehrestMataleb1.Visible = False
        JostojogarMataleb1.Visible = False
        NamayeshMataleb1.Visible = False
        SafhehJaryFehrestMataleb = SafhehJary.RavanShenasy
        NamTabagheh = "روانشناسی"
        btnOnvanMataleb1_Click(Me, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Loads group 3 with the same steps and four different files.
    ''' </summary>
    Private Sub TabNero10FehrestMataleb_ClickTab3() Handles TabNero10FehrestMataleb.ClickTab3
        btnOnvanMataleb1.Image = My.Resources.OnvanDarohayGiahy
        btnOnvanMataleb1.Image.Tag = "داروهای گیاهی"
        btnOnvanMataleb1.Tag = "herbalssl"
        ShortcutFehrestMataleb1.ImageTab1 = My.Resources.D__daroyegiyahi
        ShortcutFehrestMataleb1.Tab1.Tag = "herbalssl"


        btnOnvanMataleb2.Image = My.Resources.OnvanMarjaKamelDarooha
        btnOnvanMataleb2.Image.Tag = "مرجع کامل داروها"
        btnOnvanMataleb2.Tag = "drugssl"
        ShortcutFehrestMataleb1.ImageTab2 = My.Resources.D__marjadarooyi
        ShortcutFehrestMataleb1.Tab2.Tag = "drugssl"

        btnOnvanMataleb3.Image = My.Resources.OnvanKhososyatEghlimy
        btnOnvanMataleb3.Image.Tag = "خصوصیات اقلیمی گیاهان"
        btnOnvanMataleb3.Tag = "climatedrug"
        ShortcutFehrestMataleb1.ImageTab3 = My.Resources.D__eghlimi
        ShortcutFehrestMataleb1.Tab3.Tag = "climatedrug"

        btnOnvanMataleb4.Image = My.Resources.OnvanDaroohayMozeheey
        btnOnvanMataleb4.Image.Tag = "داروهای موضوعی"
        btnOnvanMataleb4.Tag = "thematicdrug"
        ShortcutFehrestMataleb1.ImageTab4 = My.Resources.D__mozooyi
        ShortcutFehrestMataleb1.Tab4.Tag = "thematicdrug"
        ShortcutFehrestMataleb1.TedadTabha = 4
        For Each ctrl As Control In panelBtn.Controls
            If TypeOf ctrl Is Button Then
                ctrl.Visible = True
            End If
        Next
        panelBtn.Visible = True
        PanelPic.Visible = True
        Alaghemandyha1.Visible = False
        ShortcutFehrestMataleb1.Visible = False
        JostojogarMataleb1.Visible = False
        NamayeshMataleb1.Visible = False
        SafhehJaryFehrestMataleb = SafhehJary.EtelaatDaroey
        NamTabagheh = "اطلاعات دارویی"
        btnOnvanMataleb1_Click(Me, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Loads group 4, which has only three subtopics. It sets TedadTabha to 3 and hides button 4
    ''' instead of running the loop that shows all buttons.
    ''' </summary>
    Private Sub TabNero10FehrestMataleb_ClickTab4() Handles TabNero10FehrestMataleb.ClickTab4
        btnOnvanMataleb1.Image = My.Resources.OnvanPoostMooVaZibayei
        btnOnvanMataleb1.Image.Tag = "پوست ، مو ، زیبایی"
        btnOnvanMataleb1.Tag = "beautyssl"
        ShortcutFehrestMataleb1.ImageTab1 = My.Resources.O__poostomoo
        ShortcutFehrestMataleb1.Tab1.Tag = "beautyssl"

        btnOnvanMataleb2.Image = My.Resources.OnvanModVaMasaelZendegy
        btnOnvanMataleb2.Image.Tag = "مد و مسائل زندگی"
        btnOnvanMataleb2.Tag = "lifessl"
        ShortcutFehrestMataleb1.ImageTab2 = My.Resources.O__modValife
        ShortcutFehrestMataleb1.Tab2.Tag = "lifessl"


        btnOnvanMataleb3.Image = My.Resources.OnvanVarzeshTahrokTaghzieh
        btnOnvanMataleb3.Image.Tag = "ورزش ، تحرک ، تغذیه"
        btnOnvanMataleb3.Tag = "Bodydietssl"
        ShortcutFehrestMataleb1.ImageTab3 = My.Resources.O__varzesh
        ShortcutFehrestMataleb1.Tab3.Tag = "Bodydietssl"
        ShortcutFehrestMataleb1.TedadTabha = 3
        btnOnvanMataleb4.Visible = False
        panelBtn.Visible = True
        PanelPic.Visible = True
        Alaghemandyha1.Visible = False
        ShortcutFehrestMataleb1.Visible = False
        JostojogarMataleb1.Visible = False
        NamayeshMataleb1.Visible = False
        SafhehJaryFehrestMataleb = SafhehJary.Omoomi
        NamTabagheh = "عمومی"
        btnOnvanMataleb1_Click(Me, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Switches the search to another subtopic file and to its title in NamZirTabagheh. panelBtn.Tag
    ''' is left unchanged.
    ''' </summary>
    Private Sub ShortcutFehrestMataleb1_ClickTab1() Handles ShortcutFehrestMataleb1.ClickTab1
        ' Tab1.Tag and btnOnvanMataleb1's Image.Tag were set together by the current group's tab
        ' handler, so the file and the title stay paired.
        JostojogarMataleb1.NamFileXML = ShortcutFehrestMataleb1.Tab1.Tag
        NamZirTabagheh = btnOnvanMataleb1.Image.Tag
        JostojogarMataleb1.AmadehSazi()
    End Sub

    Private Sub ShortcutFehrestMataleb1_ClickTab2() Handles ShortcutFehrestMataleb1.ClickTab2
        JostojogarMataleb1.NamFileXML = ShortcutFehrestMataleb1.Tab2.Tag
        NamZirTabagheh = btnOnvanMataleb2.Image.Tag
        JostojogarMataleb1.AmadehSazi()
    End Sub

    Private Sub ShortcutFehrestMataleb1_ClickTab3() Handles ShortcutFehrestMataleb1.ClickTab3
        JostojogarMataleb1.NamFileXML = ShortcutFehrestMataleb1.Tab3.Tag
        NamZirTabagheh = btnOnvanMataleb3.Image.Tag
        JostojogarMataleb1.AmadehSazi()
    End Sub

    Private Sub ShortcutFehrestMataleb1_ClickTab4() Handles ShortcutFehrestMataleb1.ClickTab4
        JostojogarMataleb1.NamFileXML = ShortcutFehrestMataleb1.Tab4.Tag
        NamZirTabagheh = btnOnvanMataleb4.Image.Tag
        JostojogarMataleb1.AmadehSazi()
    End Sub

    ''' <summary>
    ''' Blank text means PanjtaMatlabEtefaghy put nothing here. Otherwise the Tag splits into file
    ''' and number, so "herbalssl|12" opens article "12" of "herbalssl".
    ''' </summary>
    Private Sub lblMatlabTasadofy1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy1.Click
        If lblMatlabTasadofy1.Text = Nothing Then
        Else
            Dim ArrStr() As String
            ArrStr = Split(lblMatlabTasadofy1.Tag, "|")
            NamayeshMataleb1.AmadehSazi(NamTabagheh & " - " & NamZirTabagheh, ArrStr(0), ArrStr(1))
            NamayeshMataleb1.BringToFront()
            NamayeshMataleb1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same steps as label 1, for the second random title.
    ''' </summary>
    Private Sub lblMatlabTasadofy2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy2.Click
        If lblMatlabTasadofy2.Text = Nothing Then
        Else
            Dim ArrStr() As String
            ArrStr = Split(lblMatlabTasadofy2.Tag, "|")
            NamayeshMataleb1.AmadehSazi(NamTabagheh & " - " & NamZirTabagheh, ArrStr(0), ArrStr(1))
            NamayeshMataleb1.BringToFront()
            NamayeshMataleb1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same steps as label 1, for the third random title.
    ''' </summary>
    Private Sub lblMatlabTasadofy3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy3.Click

        If lblMatlabTasadofy3.Text = Nothing Then
        Else
            Dim ArrStr() As String
            ArrStr = Split(lblMatlabTasadofy3.Tag, "|")
            NamayeshMataleb1.AmadehSazi(NamTabagheh & " - " & NamZirTabagheh, ArrStr(0), ArrStr(1))
            NamayeshMataleb1.BringToFront()
            NamayeshMataleb1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same steps as label 1, for the fourth random title.
    ''' </summary>
    Private Sub lblMatlabTasadofy4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy4.Click

        If lblMatlabTasadofy4.Text = Nothing Then
        Else
            Dim ArrStr() As String
            ArrStr = Split(lblMatlabTasadofy4.Tag, "|")
            NamayeshMataleb1.AmadehSazi(NamTabagheh & " - " & NamZirTabagheh, ArrStr(0), ArrStr(1))
            NamayeshMataleb1.BringToFront()
            NamayeshMataleb1.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same steps as label 1, for the fifth random title.
    ''' </summary>
    Private Sub lblMatlabTasadofy5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy5.Click

        If lblMatlabTasadofy5.Text = Nothing Then
        Else
            Dim ArrStr() As String
            ArrStr = Split(lblMatlabTasadofy5.Tag, "|")
            NamayeshMataleb1.AmadehSazi(NamTabagheh & " - " & NamZirTabagheh, ArrStr(0), ArrStr(1))
            NamayeshMataleb1.BringToFront()
            NamayeshMataleb1.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Removes the highlight added by the MouseMove handler below.
    ''' </summary>
    Private Sub lblMatlabTasadofy1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy1.MouseLeave
        lblMatlabTasadofy1.ForeColor = Color.Black
        lblMatlabTasadofy1.Image = Nothing
    End Sub
    ''' <summary>
    ''' Marks the hovered label with blue text and a highlight image.
    ''' </summary>
    Private Sub lblMatlabTasadofy1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMatlabTasadofy1.MouseMove
        lblMatlabTasadofy1.ForeColor = Color.RoyalBlue
        lblMatlabTasadofy1.Image = My.Resources.HighlightMatlabEtefaghy
    End Sub

    Private Sub lblMatlabTasadofy2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy2.MouseLeave
        lblMatlabTasadofy2.ForeColor = Color.Black
        lblMatlabTasadofy2.Image = Nothing
    End Sub
    Private Sub lblMatlabTasadofy2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMatlabTasadofy2.MouseMove
        lblMatlabTasadofy2.ForeColor = Color.RoyalBlue
        lblMatlabTasadofy2.Image = My.Resources.HighlightMatlabEtefaghy
    End Sub

    Private Sub lblMatlabTasadofy3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy3.MouseLeave
        lblMatlabTasadofy3.ForeColor = Color.Black
        lblMatlabTasadofy3.Image = Nothing
    End Sub
    Private Sub lblMatlabTasadofy3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMatlabTasadofy3.MouseMove
        lblMatlabTasadofy3.ForeColor = Color.RoyalBlue
        lblMatlabTasadofy3.Image = My.Resources.HighlightMatlabEtefaghy
    End Sub

    Private Sub lblMatlabTasadofy4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy4.MouseLeave
        lblMatlabTasadofy4.ForeColor = Color.Black
        lblMatlabTasadofy4.Image = Nothing
    End Sub
    Private Sub lblMatlabTasadofy4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMatlabTasadofy4.MouseMove
        lblMatlabTasadofy4.ForeColor = Color.RoyalBlue
        lblMatlabTasadofy4.Image = My.Resources.HighlightMatlabEtefaghy
    End Sub

    Private Sub lblMatlabTasadofy5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMatlabTasadofy5.MouseLeave
        lblMatlabTasadofy5.ForeColor = Color.Black
        lblMatlabTasadofy5.Image = Nothing
    End Sub
    Private Sub lblMatlabTasadofy5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMatlabTasadofy5.MouseMove
        lblMatlabTasadofy5.ForeColor = Color.RoyalBlue
        lblMatlabTasadofy5.Image = My.Resources.HighlightMatlabEtefaghy
    End Sub

    ''' <summary>
    ''' Opens an article picked among the interests, using the category text the event supplies
    ''' instead of the shared header fields. It restores the menu panels so that closing the viewer
    ''' returns to the list.
    ''' </summary>
    Private Sub Alaghemandyha1_MaghalehEntekhabShod(ByVal NamFile As String, ByVal ShomarehMaghaleh As String, ByVal OnvanMaghaleh As String, ByVal TabaghehBandy As String) Handles Alaghemandyha1.MaghalehEntekhabShod
        NamayeshMataleb1.AmadehSazi(TabaghehBandy, NamFile, ShomarehMaghaleh)
        NamayeshMataleb1.BringToFront()
        NamayeshMataleb1.Visible = True
        Alaghemandyha1.Visible = False
        panelBtn.Visible = True
        PanelPic.Visible = True
    End Sub

    ''' <summary>
    ''' Prepares the interest list, then hides the menu panels, the shortcut strip and the search so
    ''' the list is the only view shown above the menu area.
    ''' </summary>
    Private Sub picAlaghehMandyha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAlaghehMandyha.Click
        Alaghemandyha1.AmadehSazi()
        panelBtn.Visible = False
        PanelPic.Visible = False
        ShortcutFehrestMataleb1.Visible = False
        JostojogarMataleb1.Visible = False
        Alaghemandyha1.Visible = True
        Alaghemandyha1.BringToFront()
    End Sub
    ''' <summary>
    ''' Default image when the pointer leaves. The MouseMove handler below sets the hover image.
    ''' </summary>
    Private Sub picAlaghehMandyha_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAlaghehMandyha.MouseLeave
        picAlaghehMandyha.Image = My.Resources.Alaghehmandy1
    End Sub
    Private Sub picAlaghehMandyha_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAlaghehMandyha.MouseMove
        picAlaghehMandyha.Image = My.Resources.Alaghehmandy2
    End Sub


End Class
