Imports System.Reflection

''' <summary>
''' Checks the calculator page's formulas against hand-worked numbers and the inputs that are wiped
''' or ignored. It also covers the names page and the psychology tests' score decoding, result bands
''' and unanswered-question messages, all through the shared default main form.
''' </summary>
Public Class MohasebatVaAzmoonRulesTests

    <Fact>
    Public Sub IdealWeightAndBmiFormulasAndInputsThatDoNothing()
        Dim f As frmMain = FormAsly()
        Try
            ' SafhehyMohasebat opens the calculator page the same way for every test.
            Dim m As MohasebehShakhesha = SafhehyMohasebat(f)
            ' Devine, women: (170 - 152.4) * 0.91 + 45.5 = 61.516
            m.cboJensiatAval.SelectedIndex = 1
            m.txtGhadAval.Text = "170"
            m.btnMohasebehAval.PerformClick()
            ' Adad takes the first number from the label text, and precision 3 compares to three
            ' decimal places.
            Assert.Equal(61.516, Adad(m.lblVaznKarbar.Text), 3)
            ' A height of 100 or less is cleared and leaves the answer; so does an empty box.
            m.txtGhadAval.Text = "100"
            m.btnMohasebehAval.PerformClick()
            Assert.Equal("", m.txtGhadAval.Text)
            ' A second click with the box now empty must also leave the earlier answer in place.
            m.btnMohasebehAval.PerformClick()
            Assert.Equal(61.516, Adad(m.lblVaznKarbar.Text), 3)
            ' Text that is not a number is wiped as it is typed.
            m.txtGhadDovom.Text = "17a"
            Assert.Equal("", m.txtGhadDovom.Text)

            ' Second formula: (170 - 150) * 1.1 + 48 and (170 - 150) * 0.9 + 45
            m.txtGhadDovom.Text = "170"
            ' The same height is kept for both genders, so only the gender constants change the
            ' answer.
            m.cboJensiatDovom.SelectedIndex = 0
            m.btnMohasebehDovom.PerformClick()
            Assert.Equal(70.0, Adad(m.lblVaznKarbar.Text), 3)
            m.cboJensiatDovom.SelectedIndex = 1
            m.btnMohasebehDovom.PerformClick()
            Assert.Equal(63.0, Adad(m.lblVaznKarbar.Text), 3)

            ' Broca: (170 - 100) less 10% for men, 15% for women
            m.txtGhadBroka.Text = "170"
            ' Men: 70 less 10% is 63. Women: 70 less 15% is 59.5.
            m.cboJensiatBroka.SelectedIndex = 0
            m.btnMohasebehBroka.PerformClick()
            Assert.Equal(63.0, Adad(m.lblVaznKarbar.Text), 3)
            m.cboJensiatBroka.SelectedIndex = 1
            m.btnMohasebehBroka.PerformClick()
            Assert.Equal(59.5, Adad(m.lblVaznKarbar.Text), 3)

            ' BMI 50 / 1.75^2 = 16.33, the lowest band; then a height of 100 changes nothing.
            Klik(m.btnTodeyeBadan)
            m.txtGhadBMI.Text = "175"
            m.txtVaznBMI.Text = "50"
            m.btnMohasebehTodeyBadan.PerformClick()
            ' The lowest band's advice text is compared exactly.
            Assert.Equal(16.327, Adad(m.lblBMI.Text), 3)
            Assert.Equal("شما کمبود وزن شديد داريد و مي بايست با تغذيه مناسب و مراجعه به پزشک وزن خود را افزايش دهيد", m.lblTosiehBarayBMI.Text)
            ' 99 is not above 100, so the box is cleared and the BMI label keeps 16.327.
            m.txtGhadBMI.Text = "99"
            m.btnMohasebehTodeyBadan.PerformClick()
            Assert.Equal("", m.txtGhadBMI.Text)
            Assert.Equal(16.327, Adad(m.lblBMI.Text), 3)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub BodyFatCaloriesLeanMassAndFrameFormulas()
        Dim f As frmMain = FormAsly()
        Try
            Dim m As MohasebehShakhesha = SafhehyMohasebat(f)

            ' YMCA, men, 70 kg and 90 cm: 154.19 lb, 35.43 in,
            ' (-98.42 + 4.15 * 35.43 - 0.082 * 154.19) / 154.19 = 23.34%; lean (100 - 23) * 70 / 100
            Klik(m.btnCharbyeBAdan)
            m.txtVazn1CharbyBadan.Text = "70"
            m.txtDorKamarCharbyBadan.Text = "90"
            m.cboJensiat1CharbyBadan.SelectedIndex = 0
            m.btnVaznCharbyBadan1.PerformClick()
            ' Adad without precision compares exactly, so the label holds the whole number 23, not
            ' 23.34.
            Assert.Equal(23.0, Adad(m.lblDarsadCharby.Text))
            Assert.Equal(53.9, Adad(m.lblVaznCharby.Text), 3)
            ' For a man, 23% gets the above-acceptable message.
            Assert.Equal("میزان چربی شما بیشتر از مقدار قابل قبول می باشد", m.lblNeveshteyVaznCharby.Text)

            ' Deurenberg, age 30, 70 kg, 175 cm (BMI 22.857): men 1.2 * BMI + 0.23 * 30 - 10.8 - 5.4 = 18.13,
            ' women without the 10.8 = 28.93
            m.txtSen.Text = "30"
            m.txtVazn2CharbyBadan.Text = "70"
            m.txtGhadCharbyBadan.Text = "175"
            m.cboJensiat2CharbyBadan.SelectedIndex = 0
            m.btnVaznCharbyBadan2.PerformClick()
            ' 18.13 shows as 18, and lean mass 70 * (100 - 18) / 100 = 57.4 uses that whole
            ' percentage.
            Assert.Equal(18.0, Adad(m.lblDarsadCharby.Text))
            Assert.Equal(57.4, Adad(m.lblVaznCharby.Text), 3)
            Assert.Equal("وضعیت شما قابل قبول می باشد", m.lblNeveshteyVaznCharby.Text)
            m.cboJensiat2CharbyBadan.SelectedIndex = 1
            m.btnVaznCharbyBadan2.PerformClick()
            ' Women: 28.93 shows as 29, which gets the above-acceptable message.
            Assert.Equal(29.0, Adad(m.lblDarsadCharby.Text))
            Assert.Equal("میزان چربی شما بیشتر از مقدار قابل قبول می باشد", m.lblNeveshteyVaznCharby.Text)

            ' Harris-Benedict, men: 66 + 13.7 * 70 + 5 * 175 - 6.8 * 30 = 1696
            Klik(m.btnMasrafKalory)
            m.txtSenMasrafKaolry.Text = "30"
            m.txtVAznMasrafKalory.Text = "70"
            m.txtGhadMasrafKalory.Text = "175"
            m.cboJensiatMasrafKalory.SelectedIndex = 0
            m.btnMohasebehMasrafKalory.PerformClick()
            ' 66 + 959 + 875 - 204 = 1696; precision 0 compares whole numbers.
            Assert.Equal(1696.0, Adad(m.lblMasrafKaloriRozaneh.Text), 0)
            ' women: 655 + 9.6 * 70 + 1.8 * 175 - 4.7 * 30 = 1501
            m.cboJensiatMasrafKalory.SelectedIndex = 1
            m.btnMohasebehMasrafKalory.PerformClick()
            ' 655 + 672 + 315 - 141 = 1501.
            Assert.Equal(1501.0, Adad(m.lblMasrafKaloriRozaneh.Text), 0)

            ' Lean mass: YMCA 70 * (100 - 23.34) / 100 = 53.66; James, men 1.1 * 70 - 128 * (70 / 175)^2 = 56.52,
            ' women 1.07 * 70 - 148 * 0.16 = 51.22
            Klik(m.btnTodeyeAzoleh)
            m.txtVazn1TodeyeAzoleh.Text = "70"
            m.txtDorKamarTodeyeAzoleh.Text = "90"
            m.cboJensiat1TodeyeAzoleh.SelectedIndex = 0
            m.btnMohasebehTodeyeAzoleh1.PerformClick()
            ' Lean-mass labels hold whole numbers, so 53.66 is checked as 54.
            Assert.Equal(54.0, Adad(m.lblJavabTodeyeAzoleh1.Text))
            m.txtVazn2TodeyeAzoleh.Text = "70"
            m.txtGhad1TodeyeAzoleh.Text = "175"
            m.cboJensiat2TodeyeAzoleh.SelectedIndex = 0
            m.btnMohasebehTodeyeAzoleh2.PerformClick()
            ' 56.52 shows as 57.
            Assert.Equal(57.0, Adad(m.lblJavabTodeyeAzoleh2.Text))
            m.cboJensiat2TodeyeAzoleh.SelectedIndex = 1
            m.btnMohasebehTodeyeAzoleh2.PerformClick()
            ' The women's 51.22 shows as 51.
            Assert.Equal(51.0, Adad(m.lblJavabTodeyeAzoleh2.Text))
            ' Body surface area, height in metres: 0.20247 * 1.75 ^ 0.725 * 70 ^ 0.425 = 1.85
            m.txtVazn3TodeyeAzolehSathBadan.Text = "70"
            ' The box takes 175 centimetres, which the formula uses as 1.75.
            m.txtGhad3TodeyeAzolehSathBadan.Text = "175"
            m.btnMohasebehTodeyeAzolehSathBadan.PerformClick()
            Assert.Equal(1.85, Adad(m.lblJavabTodeyeAzolehSathBadan.Text), 2)

            ' Frame: height / wrist; men 175 / 17 = 10.29 is medium (9.6..10.4), women 176 / 16 = 11 is
            ' still medium (10.1..11), 160 / 16 = 10 is large.
            Klik(m.btnTaeinJoseh)
            ' Opens the frame panel.
            m.txtGhadTaeinJoseh.Text = "175"
            m.txtMochDastTaeinJoseh.Text = "17"
            m.cboJensiatTaeinJoseh.SelectedIndex = 0
            m.btnMohasebehTaeinJoseh.PerformClick()
            Assert.Equal("اندام شما متوسط می باشد", m.lblJavabTaeinJoseh.Text)
            ' 176 / 16 = 11 is the women's upper limit and still counts as medium, so that edge
            ' belongs to the medium range.
            m.txtGhadTaeinJoseh.Text = "176"
            m.txtMochDastTaeinJoseh.Text = "16"
            m.cboJensiatTaeinJoseh.SelectedIndex = 1
            m.btnMohasebehTaeinJoseh.PerformClick()
            Assert.Equal("اندام شما متوسط می باشد", m.lblJavabTaeinJoseh.Text)
            ' The wrist stays at 16, so the ratio drops to 10. A lower ratio means a larger frame.
            m.txtGhadTaeinJoseh.Text = "160"
            m.btnMohasebehTaeinJoseh.PerformClick()
            Assert.Equal("اندام شما درشت می باشد", m.lblJavabTaeinJoseh.Text)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub CalculateWhileABoxStillShowsItsHintDoesNothing()
        Dim f As frmMain = FormAsly()
        Try
            Dim m As MohasebehShakhesha = SafhehyMohasebat(f)
            ' For each calculation, one of its boxes left showing its hint (the tooltip's text); the
            ' others hold numbers and a gender is picked.
            Dim Mavared = {({m.txtGhadAval, m.btnMohasebehAval, m.lblVaznKarbar}), ({m.txtGhadDovom, m.btnMohasebehDovom, m.lblVaznKarbar}),
                           ({m.txtGhadBroka, m.btnMohasebehBroka, m.lblVaznKarbar}), ({m.txtVaznBMI, m.btnMohasebehTodeyBadan, m.lblBMI}),
                           ({m.txtVazn1CharbyBadan, m.btnVaznCharbyBadan1, m.lblDarsadCharby}), ({m.txtSen, m.btnVaznCharbyBadan2, m.lblDarsadCharby}),
                           ({m.txtGhadMasrafKalory, m.btnMohasebehMasrafKalory, m.lblMasrafKaloriRozaneh}), ({m.txtDorKamarTodeyeAzoleh, m.btnMohasebehTodeyeAzoleh1, m.lblJavabTodeyeAzoleh1}),
                           ({m.txtVazn2TodeyeAzoleh, m.btnMohasebehTodeyeAzoleh2, m.lblJavabTodeyeAzoleh2}), ({m.txtVazn3TodeyeAzolehSathBadan, m.btnMohasebehTodeyeAzolehSathBadan, m.lblJavabTodeyeAzolehSathBadan}),
                           ({m.txtMochDastTaeinJoseh, m.btnMohasebehTaeinJoseh, m.lblJavabTaeinJoseh})}
            ' Fills every text box one level down, inside the page's panels, with 170 and picks
            ' the first gender. Each calculation would then run, except for the one box set back
            ' to its hint.
            For Each c As Control In m.Controls.Cast(Of Control).SelectMany(Function(p) p.Controls.Cast(Of Control))
                If TypeOf c Is TextBox Then c.Text = "170"
                If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = 0
            Next
            For Each Mored As Object() In Mavared
                ' Ghabl keeps the label's text from before the click; an unchanged label means the
                ' calculation did nothing.
                Dim Ghabl As String = Mored(2).Text
                ' A box showing its hint holds its tooltip text, so this setting reproduces an
                ' untouched box.
                Mored(0).Text = m.ToolTip1.GetToolTip(Mored(0))
                Klik(Mored(1))
                Assert.Equal(Ghabl, Mored(2).Text)
                ' Puts the number back so the next row sees only its own hint.
                Mored(0).Text = "170"
            Next
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub NamesLetterMappingFilterAndPickedNameFields()
        Dim f As frmMain = FormAsly()
        Try
            ' Opens the second section, which holds the names page.
            f.SafhehyNokhost1.Btn2.PerformClick()
            Dim Esm As Asamy = f.Safheye21.Asamy1
            ' A letter with no names gives an empty list; "آ" and "ا" read different nodes (a and aa).
            Esm.cboAlefba.SelectedIndex = Esm.cboAlefba.Items.IndexOf("شروع با س")
            Assert.Equal(0, Esm.cboJostejoo.Items.Count)
            Esm.cboAlefba.SelectedIndex = Esm.cboAlefba.Items.IndexOf("شروع با آ")
            Assert.Equal({"آرش", "آرمان"}, Esm.cboJostejoo.Items.Cast(Of String)().ToArray())
            Esm.cboAlefba.SelectedIndex = Esm.cboAlefba.Items.IndexOf("شروع با ا")
            Assert.Equal({"امید", "ایمان"}, Esm.cboJostejoo.Items.Cast(Of String)().ToArray())

            ' Changing the gender empties the list until a letter is picked again, typing too.
            Esm.cboJensiat.SelectedIndex = 1
            Assert.Equal(0, Esm.cboJostejoo.Items.Count)
            ' OnTextUpdate is raised as a keystroke would raise it. No letter has been picked
            ' since the gender change, so the list stays empty.
            GetType(ComboBox).GetMethod("OnTextUpdate", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Esm.cboJostejoo, {EventArgs.Empty})
            Assert.Equal(0, Esm.cboJostejoo.Items.Count)
            Esm.cboAlefba.SelectedIndex = Esm.cboAlefba.Items.IndexOf("شروع با س")
            Assert.Equal({"سارا", "سپیده"}, Esm.cboJostejoo.Items.Cast(Of String)().ToArray())

            ' Typing filters the list; the name picked from it still reads its own node (s2), meaning in
            ' field 1 and origin in field 3, not the first node's.
            Esm.cboJostejoo.Text = "پید"
            GetType(ComboBox).GetMethod("OnTextUpdate", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Esm.cboJostejoo, {EventArgs.Empty})
            Assert.Equal({"سپیده"}, Esm.cboJostejoo.Items.Cast(Of String)().ToArray())
            ' Index 0 of the filtered list is the second name under that letter, so both labels
            ' must come from that name's own node.
            Esm.cboJostejoo.SelectedIndex = 0
            Assert.Equal("روشنی بامداد", Esm.lblManyEsm.Text)
            Assert.Equal("فارسی", Esm.lblRisheh.Text)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub MabnaDahDecodesStoredScores()
        ' mabna_dah is called directly on the test page of the default form.
        Dim g As GerftanAzmoonRavanshenasy = FormAsly().Saheye31.GerftanAzmoonRavanshenasy1
        ' The last two characters are dropped; the rest weigh mabna^0, mabna^1, ... and the sum is
        ' divided by mabna.
        Assert.Equal("0", g.mabna_dah("0000", 3, Nothing))
        Assert.Equal("0", g.mabna_dah("00", 3, Nothing))
        ' "0100" in base 2 keeps "01": 0 * 1 + 1 * 2 = 2, and 2 / 2 = 1.
        Assert.Equal("1", g.mabna_dah("0100", 2, Nothing))
        ' "03" in base 4: 3 * 4 = 12, and 12 / 4 = 3.
        Assert.Equal("3", g.mabna_dah("0300", 4, Nothing))
        ' "06" in base 3: 6 * 3 = 18, and 18 / 3 = 6. Passing "9" as the third argument leaves the
        ' result unchanged here.
        Assert.Equal("6", g.mabna_dah("0600", 3, "9"))
        ' (0 + 1 * 3 + 1 * 9) / 3
        Assert.Equal("4", g.mabna_dah("01100", 3, Nothing))
    End Sub

    <Fact>
    Public Sub ResultBandAtTheEdgesOfTwoBands()
        Dim f As frmMain = FormAsly()
        Try
            ' Bands of Feshar: 0..2, 3..5, 6..8; a choice scores its position - 1.
            Assert.Equal("فشار روانی کم", Natijeh(f, {1, 1, 2, 2}))
            ' 1 + 1 + 1 + 0 = 3 is the bottom of the middle band.
            Assert.Equal("فشار روانی متوسط", Natijeh(f, {2, 2, 2, 1}))
            ' 2 + 2 + 1 + 0 = 5 is the top of the middle band.
            Assert.Equal("فشار روانی متوسط", Natijeh(f, {3, 3, 2, 1}))
            ' 2 + 2 + 2 + 0 = 6 is the bottom of the high band.
            Assert.Equal("فشار روانی زیاد", Natijeh(f, {3, 3, 3, 1}))
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub ResultButtonBeforeTheLastAnswerNamesTheUnansweredQuestions()
        Dim f As frmMain = FormAsly()
        Try
            Dim g As GerftanAzmoonRavanshenasy = ShoroAzmoon(f, "سنجش فشار روانی")
            ' Answers question 1, moves past 2 with two Next clicks, answers 3, and moves to 4
            ' without answering it.
            g.rBtn1.PerformClick()
            Klik(g.picBady)
            Klik(g.picBady)
            g.rBtn1.PerformClick()
            Klik(g.picBady)
            Assert.Equal("4/4", g.lblSoalChandom.Text)
            ' Asking for the result now names both unanswered questions in one message. The page
            ' jumps back to the first of them, 2, and the result panel stays hidden.
            Assert.Equal("لطفا به سوال 2و4 پاسخ دهید", JavabPayam(DialogResult.OK, Sub() Klik(g.picNatijehAzmoon)))
            Assert.Equal("2/4", g.lblSoalChandom.Text)
            Assert.False(g.PanelNatijehAzmoon.Visible)
            g.rBtn3.PerformClick()
            ' Answering question 2 leaves only 4 named, and the page moves to it.
            Assert.Equal("لطفا به سوال 4 پاسخ دهید", JavabPayam(DialogResult.OK, Sub() Klik(g.picNatijehAzmoon)))
            Assert.Equal("4/4", g.lblSoalChandom.Text)
            g.rBtn1.PerformClick()
            ' With all four answered, the scores 0 + 2 + 0 + 0 = 2 fall in the low band.
            Klik(g.picNatijehAzmoon)
            Assert.True(g.PanelNatijehAzmoon.Visible)
            Assert.Equal("فشار روانی کم", g.lblOnvanNatijeh.Text)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub SelectionZeroGivesEachQuestionItsOwnChoiceCount()
        Dim f As frmMain = FormAsly()
        Try
            f.SafhehyNokhost1.Btn3.PerformClick()
            Dim Entekhab As EntekhabAzmoonRavanShenasy = f.Saheye31.EntekhabAzmoonRavanShenasy1
            Entekhab.cmbJostejoo.SelectedIndex = Entekhab.cmbJostejoo.Items.IndexOf(":. عادت‌های خواب .:")
            ' The label shows that the number of choices varies from question to question.
            Assert.Equal("تعداد گزينه هاي هر سوال : متغيير", Entekhab.lblTedadGozinhayHarSoal.Text)
            Entekhab.btnShoroAzmoon.PerformClick()
            Dim g As GerftanAzmoonRavanshenasy = f.Saheye31.GerftanAzmoonRavanshenasy1

            ' Khab1: two choices in base 2; Khab3: four in base 4; Khab4 scores its first choice 1.
            Assert.True(g.rBtn2.Visible)
            Assert.False(g.rBtn3.Visible)
            Assert.Equal("1", g.rBtn2.Tag)
            g.rBtn2.PerformClick()
            Klik(g.picBady)
            ' The second question's third choice adds 2 to the total.
            g.rBtn3.PerformClick()
            Klik(g.picBady)
            Assert.True(g.rBtn4.Visible)
            Assert.False(g.rBtn5.Visible)
            Assert.Equal("3", g.rBtn4.Tag)
            ' The third question shows exactly four choices; its fourth scores 3.
            g.rBtn4.PerformClick()
            Klik(g.picBady)
            ' The fourth question shows fewer than three choices, and its first scores 1.
            Assert.False(g.rBtn3.Visible)
            Assert.Equal("1", g.rBtn1.Tag)
            g.rBtn1.PerformClick()
            Klik(g.picBady)
            ' The fifth question's first choice scores 0, and this last Next click shows the
            ' result.
            g.rBtn1.PerformClick()
            Klik(g.picBady)
            ' 1 + 2 + 3 + 1 + 0 = 7, band 6..9
            Assert.True(g.PanelNatijehAzmoon.Visible)
            Assert.Equal("خواب نیازمند توجه", g.lblOnvanNatijeh.Text)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the second section, then its second tab, then clicks the start picture to reach the
    ''' calculator page.
    ''' </summary>
    Private Shared Function SafhehyMohasebat(ByVal f As frmMain) As MohasebehShakhesha
        f.SafhehyNokhost1.Btn2.PerformClick()
        f.Safheye21.Tab1.Tab2.PerformClick()
        Klik(f.Safheye21.ShoroMohasebatRejimyVaLaghary1.picShoro)
        Return f.Safheye21.MohasebehShakhesha1
    End Function

    ''' <summary>
    ''' Returns to the first page first, so a test can begin a new run from any page. The test is
    ''' chosen by its list label, which is written between ":. " and " .:".
    ''' </summary>
    Private Shared Function ShoroAzmoon(ByVal f As frmMain, ByVal Nam As String) As GerftanAzmoonRavanshenasy
        f.btnSafhehyNokhost.PerformClick()
        f.SafhehyNokhost1.Btn3.PerformClick()
        Dim Entekhab As EntekhabAzmoonRavanShenasy = f.Saheye31.EntekhabAzmoonRavanShenasy1
        Entekhab.cmbJostejoo.SelectedIndex = Entekhab.cmbJostejoo.Items.IndexOf(":. " & Nam & " .:")
        Entekhab.btnShoroAzmoon.PerformClick()
        Return f.Saheye31.GerftanAzmoonRavanshenasy1
    End Function

    ''' <summary>
    ''' Takes Feshar with the given choice (1..3) for each question and returns the result title.
    ''' </summary>
    Private Shared Function Natijeh(ByVal f As frmMain, ByVal Gozinehha As Integer()) As String
        Dim g As GerftanAzmoonRavanshenasy = ShoroAzmoon(f, "سنجش فشار روانی")
        For Each n As Integer In Gozinehha
            ' Each choice button is found by the name "rBtn" plus n inside the question panel, so
            ' n must name a button that exists there.
            CType(g.Panel1Soalat.Controls("rBtn" & n), RadioButton).PerformClick()
            Klik(g.picBady)
        Next
        ' The last Next click must already have shown the result panel.
        Assert.True(g.PanelNatijehAzmoon.Visible)
        Return g.lblOnvanNatijeh.Text
    End Function
End Class
