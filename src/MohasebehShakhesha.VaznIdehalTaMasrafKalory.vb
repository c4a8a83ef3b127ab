' Handles the events of a user control that offers several health calculators: three height-only
' weight formulas, a body mass index with an advice band, two body-fat percentage estimates with a
' lean-weight figure, and a daily calorie figure from weight, height and age. Input boxes are
' cleared when they gain focus and wiped whenever a change leaves non-numeric text other than
' their hint. A calculate button runs only when its boxes are numeric and a combo item is chosen.
' It maps combo index 0 to True and index 1 to False, then computes inline or hands off to a
' helper, and both body-fat helpers feed one display routine. ShakhesJari, the currently selected
' section, decides whether the section buttons react to hover.
Partial Public Class MohasebehShakhesha
    Inherits System.Windows.Forms.UserControl


#Region "Events"

    '---ShakheseTodeyeAzoleh------------Events----------------------------------

    Private Sub btnTodeyeAzoleh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTodeyeAzoleh.MouseLeave

        ' While this button's section is the current one, the guard keeps hover handling from
        ' overwriting its look; for any other section, leaving the button restores the default
        ' picture.
        If ShakhesJari = Shakhesha.TodeyeAzoleh Then Exit Sub

        btnTodeyeAzoleh.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz

    End Sub

    ''' <summary>
    ''' MouseMove fires again on every small movement of the pointer, so the hover image is
    ''' reassigned repeatedly; the same ShakhesJari guard stops that for the selected button.
    ''' </summary>
    Private Sub btnTodeyeAzoleh_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTodeyeAzoleh.MouseMove

        If ShakhesJari = Shakhesha.TodeyeAzoleh Then Exit Sub

        btnTodeyeAzoleh.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove

    End Sub


    '--ShakheseTaeinJoseh---------Events----------------------------------

    Private Sub btnTaeinJoseh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTaeinJoseh.Click

        ' The clicked button is passed in, and the call runs before ShakhesJari changes, so during
        ' the call ShakhesJari still names the section being left.
        BargashtDokmehayGhablBeHalatAvalyeh(btnTaeinJoseh)

        ' From here on, this button's MouseLeave and MouseMove handlers exit at once, so its image
        ' stays as it is until another section is chosen.
        ShakhesJari = Shakhesha.TaeinJoseh
        ' BringToFront raises this panel above any sibling controls it overlaps, which is how the
        ' chosen section becomes the one shown.
        PanelTaeinJoseh.BringToFront()

    End Sub

    Private Sub btnTaeinJoseh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTaeinJoseh.MouseLeave

        If ShakhesJari = Shakhesha.TaeinJoseh Then Exit Sub

        btnTaeinJoseh.BackgroundImage = My.Resources.btnEntekhabShakhesPishfarz

    End Sub

    Private Sub btnTaeinJoseh_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTaeinJoseh.MouseMove
        If ShakhesJari = Shakhesha.TaeinJoseh Then Exit Sub
        btnTaeinJoseh.BackgroundImage = My.Resources.btnEntekhabShakhesMouseMove
    End Sub


    '-----ShakhesTaeinJoseyeAval-----------Events------------

    Private Sub btnMohasebehAval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehAval.Click

        ' An empty box, or one still showing its hint, is not a number and stops the calculation.
        If cboJensiatAval.SelectedIndex = -1 Or Not IsNumeric(txtGhadAval.Text) Then Exit Sub

        ' CInt rounds the text before the comparison, so 100.4 counts as 100 and is rejected,
        ' while 100.6 becomes 101 and passes; a rejected height is wiped so it must be retyped.
        If CInt(txtGhadAval.Text) <= 100 Then

            txtGhadAval.Text = Nothing
            Exit Sub

        End If
        ' Natijeh is a String, so the Double from the formula is stored as its text form and
        ' joined straight onto the message.
        Dim Natijeh As String = Nothing

        ' Only indexes 0 and 1 have a case; any other index leaves Natijeh as Nothing, and the
        ' message is then shown with no number in front.
        Select Case cboJensiatAval.SelectedIndex

            Case 0 'Mard
                ' For 175 cm: (175 - 152.4) * 0.91 = 20.566, plus 50 gives 70.566.
                Natijeh = (CDbl(txtGhadAval.Text) - 152.4) * 0.91 + 50

            Case 1 'Zan
                ' Same slope with a base of 45.5, so 175 cm gives 66.066; the two cases always
                ' differ by exactly 4.5 at any height.
                Natijeh = (CDbl(txtGhadAval.Text) - 152.4) * 0.91 + 45.5

        End Select

        ' All three height formulas write to this one label and replace its whole text, so only
        ' the most recent calculation is shown.
        lblVaznKarbar.Text = Natijeh & "کیلوگرم وزن ایده آل شما می باشد . اگر از این مقدار بیشتر می باشید ، میبایست گفت چاق هستید . تذکر : این روش تقریبی است و استخوان بندی های مختلف را در نظر نمی گیرد ."
        ' Visible is set here only to True, so the label stays shown once the first result
        ' appears.
        If lblVaznKarbar.Visible = False Then
            lblVaznKarbar.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Focusing clears the box outright, including a number typed earlier, so going back to a
    ''' filled box means typing it again.
    ''' </summary>
    Private Sub txtGhadAval_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadAval.GotFocus
        txtGhadAval.Text = Nothing
    End Sub

    Private Sub txtGhadAval_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadAval.TextChanged

        ' The hint text is not numeric; leaving early lets it stand instead of being blanked by
        ' the filter below.
        If txtGhadAval.Text = "قد (سانتی متر)" Then Exit Sub

        ' The test covers the whole text, so one stray character wipes everything: typing "17a"
        ' empties the box rather than removing only the "a".
        If Not IsNumeric(txtGhadAval.Text) Then txtGhadAval.Text = ""

    End Sub


    '-----ShakhesTaeinJoseyeDovom-------Events--------

    Private Sub btnMohasebehDovom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehDovom.Click

        ' Same gate as the first formula: a combo selection and a numeric height, then a height
        ' that rounds to 100 or less is cleared.
        If cboJensiatDovom.SelectedIndex = -1 Or Not IsNumeric(txtGhadDovom.Text) Then Exit Sub

        If CInt(txtGhadDovom.Text) <= 100 Then

            txtGhadDovom.Text = Nothing
            Exit Sub

        End If
        Dim Natijeh As String = Nothing

        Select Case cboJensiatDovom.SelectedIndex

            Case 0 'Mard
                ' For 175 cm: (175 - 150) * 1.1 = 27.5, plus 48 gives 75.5.
                Natijeh = (CDbl(txtGhadDovom.Text) - 150) * 1.1 + 48

            Case 1 'Zan
                ' Here the slope differs as well as the base, so the gap between the two cases
                ' grows with height: 175 cm gives 25 * 0.9 + 45 = 67.5, eight below the other
                ' case.
                Natijeh = (CDbl(txtGhadDovom.Text) - 150) * 0.9 + 45

        End Select

        ' Writes the shared lblVaznKarbar, replacing any result left there by the other two
        ' formulas.
        lblVaznKarbar.Text = Natijeh & "کیلوگرم وزن ایده آل شما می باشد . اگر از این مقدار بیشتر می باشید ، میبایست گفت چاق هستید . تذکر : این روش تقریبی است و استحوان بندی های مختلف را در نظر نمی گیرد ."
        If lblVaznKarbar.Visible = False Then
            lblVaznKarbar.Visible = True
        End If


    End Sub

    Private Sub txtGhadDovom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadDovom.GotFocus
        txtGhadDovom.Text = Nothing
    End Sub

    Private Sub txtGhadDovom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGhadDovom.TextChanged

        If txtGhadDovom.Text = "قد (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtGhadDovom.Text) Then txtGhadDovom.Text = ""

    End Sub


    '-----ShakheseTaeinJoseyeBrooka-----------Events------------

    Private Sub btnMohasebehBroka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMohasebehBroka.Click

        If cboJensiatBroka.SelectedIndex = -1 Or Not IsNumeric(txtGhadBroka.Text) Then Exit Sub

        ' As in the other two handlers, CInt rounding decides the 100 cutoff, and the cleared box
        ' is the only sign of rejection.
        If CInt(txtGhadBroka.Text) <= 100 Then

            txtGhadBroka.Text = Nothing
            Exit Sub

        End If
        Dim Natijeh As String = Nothing

        Select Case cboJensiatBroka.SelectedIndex

            Case 0 'Mard
                ' The height above 100 minus a tenth of itself, i.e. 0.9 * (height - 100): 175 cm
                ' gives 75 - 7.5 = 67.5.
                Natijeh = (CDbl(txtGhadBroka.Text) - 100) - ((CDbl(txtGhadBroka.Text) - 100) * 10 / 100)

            Case 1 'Zan
                ' The same excess reduced by 15 percent, i.e. 0.85 * (height - 100): 175 cm gives
                ' 75 - 11.25 = 63.75.
                Natijeh = (CDbl(txtGhadBroka.Text) - 100) - ((CDbl(txtGhadBroka.Text) - 100) * 15 / 100)

        End Select

        lblVaznKarbar.Text = Natijeh & "کیلوگرم وزن ایده آل شما می باشد . اگر از این مقدار بیشتر می باشید ، میبایست گفت چاق هستید . تذکر : این روش تقریبی است و استحوان بندی های مختلف را در نظر نمی گیرد ."
        If lblVaznKarbar.Visible = False Then
            lblVaznKarbar.Visible = True
        End If

    End Sub

    Private Sub txtGhadBroka_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadBroka.GotFocus
        txtGhadBroka.Text = Nothing
    End Sub

    Private Sub txtGhadBroka_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadBroka.TextChanged

        If txtGhadBroka.Text = "قد (سانتی متر)" Then Exit Sub
        If Not IsNumeric(txtGhadBroka.Text) Then txtGhadBroka.Text = ""

    End Sub


    '-----ShakhesTodeyeBadan---------------Events-------

    Private Sub btnMohasebehTodeyBadan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehTodeyBadan.Click

        ' Either box being empty or still showing its hint stops the calculation.
        If Not IsNumeric(txtGhadBMI.Text) Or Not IsNumeric(txtVaznBMI.Text) Then Exit Sub

        ' Only height is range-checked; any numeric weight is accepted as it is.
        If CInt(txtGhadBMI.Text) <= 100 Then

            txtGhadBMI.Text = Nothing
            Exit Sub

        End If
        Dim Natijeh As String = Nothing

        ' Height is turned into metres before squaring, all in Single precision: 70 kg at 175 cm
        ' gives 70 / (1.75 * 1.75) = 70 / 3.0625, about 22.857.
        Natijeh = CSng(txtVaznBMI.Text) / (CSng(CDbl(txtGhadBMI.Text) / 100) * CSng(CDbl(txtGhadBMI.Text) / 100))
        ' Natijeh holds the full text of the Single, so the label shows several decimal places
        ' rather than a rounded value.
        lblBMI.Text = Natijeh & " عدد شاخص توده ی بدن و یا همان BMI شما می باشد."
        If lblBMI.Visible = False Then
            lblBMI.Visible = True
        End If


        ' The bands meet with no gaps: below 18.5, 18.5 to under 20, 20 to 22 inclusive, over 22
        ' to under 25, then 25, 26 and 27 as lower bounds, and 30 or more, so every value takes
        ' exactly one branch. Natijeh is parsed back with CDbl for each test; the 22.857 example
        ' falls in the over-22-to-under-25 band.
        If CDbl(Natijeh) < 18.5 Then

            lblTosiehBarayBMI.Text = "شما کمبود وزن شديد داريد و مي بايست با تغذيه مناسب و مراجعه به پزشک وزن خود را افزايش دهيد"

        ElseIf CDbl(Natijeh) >= 18.5 And CDbl(Natijeh) < 20 Then

            lblTosiehBarayBMI.Text = "شما کمبود وزن داريد و اگر ورزشكار هستيد اين ممكن است بخاطر ورزشكار بودن شما باشد"

        ElseIf CDbl(Natijeh) >= 20 And CDbl(Natijeh) <= 22 Then

            lblTosiehBarayBMI.Text = "شما داراي وزن ايده آلي مي باشيد و بايد به شما تبريك گفت"

        ElseIf CDbl(Natijeh) > 22 And CDbl(Natijeh) < 25 Then

            lblTosiehBarayBMI.Text = "وزن شما در حد طبیعی مي باشد و جاي هيچگونه نگراني نيست"

        ElseIf CDbl(Natijeh) >= 25 And CDbl(Natijeh) < 26 Then

            lblTosiehBarayBMI.Text = "شما داراي چاقی اندکي مي باشد و مي بايست مقداري از وزن خود بكاهيد"

        ElseIf CDbl(Natijeh) >= 26 And CDbl(Natijeh) < 27 Then

            lblTosiehBarayBMI.Text = "چاقی شما در حد متوسط مي باشد و بايد با ورزش به كاهش وزن خود بپردازيد"

        ElseIf CDbl(Natijeh) >= 27 And CDbl(Natijeh) < 30 Then

            lblTosiehBarayBMI.Text = "چاقی شدید شما را بايد با رژيم غذايي و ورزش هاي منظم به حد مطلوب رساند"

        ElseIf CDbl(Natijeh) >= 30 Then

            lblTosiehBarayBMI.Text = "شما دارای چاقی مفرط و بیمارگونه مي باشيد و مي بايست حتما به پزشك متخصص مراجعه نماييد"

        End If

        ' The advice label is shown only after its text has been set by one of the bands.
        If lblTosiehBarayBMI.Visible = False Then
            lblTosiehBarayBMI.Visible = True
        End If

    End Sub

    Private Sub txtGhadBMI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadBMI.GotFocus
        txtGhadBMI.Text = Nothing
    End Sub

    Private Sub txtGhadBMI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadBMI.TextChanged

        If txtGhadBMI.Text = "قد (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtGhadBMI.Text) Then txtGhadBMI.Text = ""

    End Sub

    Private Sub txtVaznBMI_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVaznBMI.GotFocus
        txtVaznBMI.Text = Nothing
    End Sub

    Private Sub txtVaznBMI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVaznBMI.TextChanged

        ' The weight box has its own hint text, so this comparison differs from the height boxes
        ' while the filter is the same.
        If txtVaznBMI.Text = "وزن (کیلوگرم)" Then Exit Sub

        If Not IsNumeric(txtVaznBMI.Text) Then txtVaznBMI.Text = ""

    End Sub


    '-----ShakhesDarsadeCharbyEBadan-----------Events-------------

    Private Sub txtDorKamarCharbyBadan_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDorKamarCharbyBadan.GotFocus
        txtDorKamarCharbyBadan.Text = Nothing
    End Sub

    Private Sub txtDorKamarCharbyBadan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDorKamarCharbyBadan.TextChanged

        ' The waist box also has a separate hint; apart from that exact text, any non-numeric
        ' content empties it.
        If txtDorKamarCharbyBadan.Text = "دور کمر (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtDorKamarCharbyBadan.Text) Then txtDorKamarCharbyBadan.Text = ""

    End Sub

    Private Sub txtVazn1CharbyBadan_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVazn1CharbyBadan.GotFocus
        txtVazn1CharbyBadan.Text = Nothing
    End Sub

    Private Sub txtVazn1CharbyBadan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn1CharbyBadan.TextChanged

        If txtVazn1CharbyBadan.Text = "وزن (کیلوگرم)" Then Exit Sub

        If Not IsNumeric(txtVazn1CharbyBadan.Text) Then txtVazn1CharbyBadan.Text = ""

    End Sub

    ''' <summary>
    ''' Converts the inputs before use: weight from kilograms to pounds (divided by 0.454) and waist
    ''' from centimetres to inches (divided by 2.54). For example, 80 kg becomes about 176.2 and 90
    ''' cm becomes about 35.4. The original kilogram value is kept in VaznKilogram for the
    ''' lean-weight figure.
    ''' </summary>
    Private Sub DarsadCharbyBadan1(ByVal DorKamar As Single, ByVal Vazn As Single, ByVal Mard As Boolean)
        ' Mardan and Zanan are the two Boolean values used as Select Case labels, so the two cases
        ' between them cover every value of Mard.
        Const Mardan As Boolean = True
        Const Zanan As Boolean = False
        Dim MohasebehShode_kamar As Single
        Dim MohasebehShode_vazn As Single
        Dim MohasebehShode_darsadcharbi As Single
        Dim VaznKilogram As Single = Vazn
        ' Vazn is reused in pounds from here on. VaznKilogram still holds kilograms.
        Vazn = Vazn / 0.454
        DorKamar = DorKamar / 2.54

        ' Both scaled terms use the converted units; continuing the summary's example, 4.15 *
        ' 35.43 is about 147.05 and 1.082 * 176.21 is about 190.66.
        MohasebehShode_kamar = (4.15 * DorKamar)
        MohasebehShode_vazn = (1.082 * Vazn)
        MohasebehShode_darsadcharbi = 0

        Select Case Mard

            ' Mardan is True, so this branch runs when Mard is True. The click handler passes True
            ' for combo index 0. This branch uses 98.42 and passes True on to the display routine.
            Case Mardan
                ' Continuing the example, the absolute difference is about 43.61, so (98.42 +
                ' 43.61 - 176.21) / 176.21 * 100 is about -19.40; the Math.Abs in the call passes
                ' 19.40. VaznKilogram is rounded to whole kilograms for the lean figure.
                MohasebehShode_darsadcharbi = (98.42 + Math.Abs(MohasebehShode_kamar - MohasebehShode_vazn) - Vazn) / Vazn * 100
                Call NamyeshNatijehDarsadCharbyBeKarbar(Math.Abs(CDec(MohasebehShode_darsadcharbi)), True, CInt(VaznKilogram))

            Case Zanan
                ' With the 76.76 constant the same inputs give about -31.69, passed on as 31.69.
                MohasebehShode_darsadcharbi = (76.76 + Math.Abs(MohasebehShode_kamar - MohasebehShode_vazn) - Vazn) / Vazn * 100
                Call NamyeshNatijehDarsadCharbyBeKarbar(Math.Abs(CDec(MohasebehShode_darsadcharbi)), False, CInt(VaznKilogram))

        End Select

    End Sub

    Private Sub txtVazn2CharbyBadan_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVazn2CharbyBadan.GotFocus
        txtVazn2CharbyBadan.Text = Nothing
    End Sub

    Private Sub txtVazn2CharbyBadan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn2CharbyBadan.TextChanged

        If txtVazn2CharbyBadan.Text = "وزن (کیلوگرم)" Then Exit Sub

        If Not IsNumeric(txtVazn2CharbyBadan.Text) Then txtVazn2CharbyBadan.Text = ""

    End Sub

    ''' <summary>
    ''' Works from body mass index and age instead of waist: the index from kilograms and
    ''' centimetres is scaled by 1.2, and 0.23 is added per year of age before the fixed
    ''' subtractions.
    ''' </summary>
    Private Sub DarsadCharbyBadan2(ByVal Sen As Single, ByVal Vazn As Single, ByVal Ghad As Single, ByVal Mard As Boolean)
        Const Mardan As Boolean = True
        Const Zanan As Boolean = False
        ' Height becomes metres before squaring; 70 kg at 175 cm gives about 22.86, the value used
        ' in the worked example.
        Dim BMI As Single = Vazn / ((Ghad / 100) * (Ghad / 100))
        Dim Darsad As Single = 0

        Select Case Mard

            ' Mardan is True, so this branch runs when Mard is True (combo index 0). Only this branch
            ' subtracts the extra 10.8. For age 30 at BMI 22.86: 27.43 + 6.9 - 5.4 = 28.93, and
            ' 18.13 after the 10.8.
            Case Mardan
                Darsad = (BMI * 1.2 + 0.23 * Sen) - 10.8 - 5.4
                ' CInt rounds the weight to whole kilograms before it reaches the lean-weight
                ' figure, so 70.6 is passed as 71.
                Call NamyeshNatijehDarsadCharbyBeKarbar(Math.Abs(CDec(Darsad)), True, CInt(Vazn))

            Case Zanan
                ' Subtracting 0 instead of 10.8 leaves this case 10.8 higher for the same inputs:
                ' age 30 at about 22.86 gives 28.93.
                Darsad = (BMI * 1.2 + 0.23 * Sen) - 0 - 5.4
                Call NamyeshNatijehDarsadCharbyBeKarbar(Math.Abs(CDec(Darsad)), False, CInt(Vazn))

        End Select

    End Sub

    ''' <summary>
    ''' Shared by both body-fat methods: it writes the percentage, a band message and a lean weight,
    ''' then shows all three labels. The bands test Darsd unrounded while the label shows
    ''' CInt(Darsd), so 13.6 is displayed as 14 yet falls in the over-11-to-under-14 band.
    ''' </summary>
    Private Sub NamyeshNatijehDarsadCharbyBeKarbar(ByVal Darsd As Single, ByVal Mard As Boolean, ByVal VaznBadan As Integer)

        Const Mardan As Boolean = True

        ' CInt rounds to the nearest whole number, with halves going to the even neighbour: 19.40
        ' is shown as 19.
        lblDarsadCharby.Text = CInt(Darsd) & " عدد درصد چربی بدن شما می باشد."

        Select Case Mard

            Case Mardan
                ' Bands for Mard = True: up to 11, over 11 to under 14, 14 to under 20, 20 to
                ' under 25, and 25 to 100. They meet without gaps, and a value above 100 matches
                ' none, leaving the message label with its previous text.
                If Darsd <= 11 Then
                    lblNeveshteyVaznCharby.Text = "وضعیت شما عالی می باشد ( و از در صد ناچیزی از چربی برخوردارید )"
                ElseIf Darsd > 11 And Darsd < 14 Then
                    lblNeveshteyVaznCharby.Text = "وضعیت شما خوب می باشد"
                ElseIf Darsd >= 14 And Darsd < 20 Then
                    lblNeveshteyVaznCharby.Text = "وضعیت شما قابل قبول می باشد"
                ElseIf Darsd >= 20 And Darsd < 25 Then
                    lblNeveshteyVaznCharby.Text = "میزان چربی شما بیشتر از مقدار قابل قبول می باشد"
                ElseIf Darsd >= 25 And Darsd <= 100 Then
                    lblNeveshteyVaznCharby.Text = "میزان چربی شما بسیار فراتر از مقدار مجاز می باشد "
                End If

            ' Not Mardan is False, so this case takes every call where Mard is False.
            Case Not Mardan
                ' This set starts higher: under 16, 16 to under 20, 20 to 28 inclusive, over 28 to
                ' under 31, and 31 to 100. The 31.69 from the waist example lands in the last
                ' band.
                If Darsd < 16 Then
                    lblNeveshteyVaznCharby.Text = "وضعیت شما عالی می باشد ( و از در صد ناچیزی از چربی برخوردارید )"
                ElseIf Darsd >= 16 And Darsd < 20 Then
                    lblNeveshteyVaznCharby.Text = "وضعیت شما خوب می باشد"
                ElseIf Darsd >= 20 And Darsd <= 28 Then
                    lblNeveshteyVaznCharby.Text = "وضعیت شما قابل قبول می باشد"
                ElseIf Darsd > 28 And Darsd < 31 Then
                    lblNeveshteyVaznCharby.Text = "میزان چربی شما بیشتر از مقدار قابل قبول می باشد"
                ElseIf Darsd >= 31 And Darsd <= 100 Then
                    lblNeveshteyVaznCharby.Text = "میزان چربی شما بسیار فراتر از مقدار مجاز می باشد "
                End If

        End Select
        ' The lean weight uses the rounded percentage: for 19.40 and 80 kg, (100 - 19) * 80 / 100
        ' = 64.8. The "/" yields a Double, which is stored as text.
        Dim BadanSalem As String = ((100 - CInt(Darsd)) * VaznBadan) / 100
        lblVaznCharby.Text = "وزن بدون چربی شما برابر است با " & BadanSalem
        ' The three labels are made visible only after all their texts are written.
        If lblVaznCharby.Visible = False Then
            lblVaznCharby.Visible = True
        End If
        If lblNeveshteyVaznCharby.Visible = False Then
            lblNeveshteyVaznCharby.Visible = True
        End If
        If lblDarsadCharby.Visible = False Then
            lblDarsadCharby.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Both inputs pass IsNumeric first; the waist text goes through CSng, while the weight text is
    ''' handed over as a String and converted implicitly to the Single parameter.
    ''' </summary>
    Private Sub btnVaznCharbyBadan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVaznCharbyBadan1.Click

        If Not IsNumeric(txtVazn1CharbyBadan.Text) Or Not IsNumeric(txtDorKamarCharbyBadan.Text) Or cboJensiat1CharbyBadan.SelectedIndex = -1 Then Exit Sub

        Select Case cboJensiat1CharbyBadan.SelectedIndex

            Case 0 'Mard
                DarsadCharbyBadan1(CSng(txtDorKamarCharbyBadan.Text), txtVazn1CharbyBadan.Text, True)

            Case 1 'Zan
                DarsadCharbyBadan1(CSng(txtDorKamarCharbyBadan.Text), txtVazn1CharbyBadan.Text, False)

        End Select

    End Sub

    Private Sub btnVaznCharbyBadan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVaznCharbyBadan2.Click

        ' All three boxes must be numeric and a combo item chosen; no range check is made on
        ' height or age here, so any numeric text goes through.
        If Not IsNumeric(txtVazn2CharbyBadan.Text) Or Not IsNumeric(txtGhadCharbyBadan.Text) Or Not IsNumeric(txtSen.Text) Or cboJensiat2CharbyBadan.SelectedIndex = -1 Then Exit Sub

        Select Case cboJensiat2CharbyBadan.SelectedIndex

            Case 0 'Mard
                ' The argument order is age, weight, height, matching the DarsadCharbyBadan2
                ' parameters; each text value is converted implicitly to Single.
                DarsadCharbyBadan2(txtSen.Text, txtVazn2CharbyBadan.Text, txtGhadCharbyBadan.Text, True)

            Case 1 'Zan
                DarsadCharbyBadan2(txtSen.Text, txtVazn2CharbyBadan.Text, txtGhadCharbyBadan.Text, False)

        End Select

    End Sub

    Private Sub txtSen_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSen.GotFocus
        txtSen.Text = Nothing
    End Sub

    Private Sub txtSen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSen.TextChanged

        ' The age box shows yet another hint, so this comparison applies to it alone.
        If txtSen.Text = "سن" Then Exit Sub

        If Not IsNumeric(txtSen.Text) Then txtSen.Text = ""

    End Sub

    Private Sub txtGhadCharbyBadan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadCharbyBadan.GotFocus
        txtGhadCharbyBadan.Text = Nothing
    End Sub

    Private Sub txtGhadCharbyBadan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadCharbyBadan.TextChanged

        If txtGhadCharbyBadan.Text = "قد (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtGhadCharbyBadan.Text) Then txtGhadCharbyBadan.Text = ""

    End Sub

    '-----ShakheseMasrafeKalory--------------------Events------------

    Private Sub txtSenMasrafKaolry_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenMasrafKaolry.GotFocus
        txtSenMasrafKaolry.Text = Nothing
    End Sub

    Private Sub txtSenMasrafKaolry_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenMasrafKaolry.TextChanged
        If txtSenMasrafKaolry.Text = "سن" Then Exit Sub
        If Not IsNumeric(txtSenMasrafKaolry.Text) Then txtSenMasrafKaolry.Text = ""
    End Sub

    Private Sub txtGhadMasrafKalory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadMasrafKalory.GotFocus
        txtGhadMasrafKalory.Text = Nothing
    End Sub

    Private Sub txtGhadMasrafKalory_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadMasrafKalory.TextChanged

        If txtGhadMasrafKalory.Text = "قد (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtGhadMasrafKalory.Text) Then txtGhadMasrafKalory.Text = ""

    End Sub

    Private Sub txtVAznMasrafKalory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVAznMasrafKalory.GotFocus
        txtVAznMasrafKalory.Text = Nothing
    End Sub

    Private Sub txtVAznMasrafKalory_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVAznMasrafKalory.TextChanged

        If txtVAznMasrafKalory.Text = "وزن (کیلوگرم)" Then Exit Sub

        If Not IsNumeric(txtVAznMasrafKalory.Text) Then txtVAznMasrafKalory.Text = ""

    End Sub

    Private Sub btnMohasebehMasrafKalory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMohasebehMasrafKalory.Click

        ' A single Or-chained test rejects the click if any box is non-numeric or no combo item is
        ' chosen; height has no minimum here.
        If Not IsNumeric(txtVAznMasrafKalory.Text) Or Not IsNumeric(txtGhadMasrafKalory.Text) Or Not IsNumeric(txtSenMasrafKaolry.Text) Or cboJensiatMasrafKalory.SelectedIndex = -1 Then Exit Sub

        Select Case cboJensiatMasrafKalory.SelectedIndex

            Case 0 'Mard
                ' Text values are converted implicitly to Single. Index 0 passes True, which
                ' selects the Mardan branch.
                MohasebhMasrafKalory(txtSenMasrafKaolry.Text, txtVAznMasrafKalory.Text, txtGhadMasrafKalory.Text, True)

            Case 1 'Zan
                MohasebhMasrafKalory(txtSenMasrafKaolry.Text, txtVAznMasrafKalory.Text, txtGhadMasrafKalory.Text, False)

        End Select

    End Sub

    ''' <summary>
    ''' Computes a daily figure from weight in kilograms, height in centimetres and age, using one
    ''' of two coefficient sets chosen by Mard, then writes it to lblMasrafKaloriRozaneh.
    ''' </summary>
    Private Sub MohasebhMasrafKalory(ByVal Sen As Single, ByVal Vazn As Single, ByVal Ghad As Single, ByVal Mard As Boolean)
        Const Mardan As Boolean = True
        Dim MasrafKalory As Single = 0

        Select Case Mard

            ' Mardan is True, so combo index 0 (passed as True) gets the 13.7 / 5 / 6.8 / 66
            ' coefficients. For age 30, 70 kg and 175 cm: 959 + 875 - 204 + 66 = 1696. The other
            ' branch gives 672 + 315 - 141 + 655 = 1501.
            Case Mardan
                MasrafKalory = 13.7 * Vazn + (5 * Ghad - 6.8 * Sen) + 66

            ' The base of 655 and the smaller weight, height and age coefficients apply whenever
            ' Mard is False.
            Case Not Mardan
                MasrafKalory = 9.6 * Vazn + (1.8 * Ghad - 4.7 * Sen) + 655

        End Select

        ' CDec turns the Single into a Decimal for display, and Math.Abs shows a negative result
        ' as positive; the 70 kg, 175 cm, age 30 example appears as about 1696.
        lblMasrafKaloriRozaneh.Text = "مقدار کالری مورد نیاز شما برابر " & Math.Abs(CDec(MasrafKalory)) & " کالری در روز می باشد"

        If lblMasrafKaloriRozaneh.Visible = False Then
            lblMasrafKaloriRozaneh.Visible = True
        End If

    End Sub

    '-----ShakheseTodeyeAzoleh----------------------Events----------

    Private Sub txtVazn1TodeyeAzoleh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn1TodeyeAzoleh.GotFocus
        txtVazn1TodeyeAzoleh.Text = Nothing
    End Sub

    Private Sub txtVazn1TodeyeAzoleh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn1TodeyeAzoleh.TextChanged

        ' The filter logic is the same as for the other weight boxes; the hint comparison has to
        ' match the exact text this box shows before input.
        If txtVazn1TodeyeAzoleh.Text = "وزن (کیلوگرم)" Then Exit Sub

        If Not IsNumeric(txtVazn1TodeyeAzoleh.Text) Then txtVazn1TodeyeAzoleh.Text = ""

    End Sub

    Private Sub txtDorKamarTodeyeAzoleh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDorKamarTodeyeAzoleh.GotFocus
        txtDorKamarTodeyeAzoleh.Text = Nothing
    End Sub

    Private Sub txtDorKamarTodeyeAzoleh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDorKamarTodeyeAzoleh.TextChanged

        ' This waist box uses the same hint text as the body-fat waist box, so the same comparison
        ' keeps it from being blanked.
        If txtDorKamarTodeyeAzoleh.Text = "دور کمر (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtDorKamarTodeyeAzoleh.Text) Then txtDorKamarTodeyeAzoleh.Text = ""

    End Sub

    Private Sub txtVazn2TodeyeAzoleh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn2TodeyeAzoleh.GotFocus
        txtVazn2TodeyeAzoleh.Text = Nothing
    End Sub

    Private Sub txtVazn2TodeyeAzoleh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn2TodeyeAzoleh.TextChanged

        If txtVazn2TodeyeAzoleh.Text = "وزن (کیلوگرم)" Then Exit Sub

        If Not IsNumeric(txtVazn2TodeyeAzoleh.Text) Then txtVazn2TodeyeAzoleh.Text = ""

    End Sub

    Private Sub txtGhad1TodeyeAzoleh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhad1TodeyeAzoleh.GotFocus
        txtGhad1TodeyeAzoleh.Text = Nothing
    End Sub

    Private Sub txtGhad1TodeyeAzoleh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhad1TodeyeAzoleh.TextChanged

        ' As with every height box here, only the exact hint text or numeric content survives a
        ' change.
        If txtGhad1TodeyeAzoleh.Text = "قد (سانتی متر)" Then Exit Sub

        If Not IsNumeric(txtGhad1TodeyeAzoleh.Text) Then txtGhad1TodeyeAzoleh.Text = ""

    End Sub

    ''' <summary>
    ''' Focusing clears this box as well, in the same way as every other input box in this control.
    ''' </summary>
    Private Sub txtVazn3TodeyeAzolehSathBadan_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVazn3TodeyeAzolehSathBadan.GotFocus
        txtVazn3TodeyeAzolehSathBadan.Text = Nothing
    End Sub

#End Region

End Class
