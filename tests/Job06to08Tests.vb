''' <summary>
''' Drives three pages reached from home-page buttons of the form FormAsly returns, and each test
''' goes home again in Finally. The names page filters by gender and first letter, then shows a
''' name's meaning and origin. The diet page works out a Devine ideal weight and a BMI band, then
''' returns to its start page. The psychology page picks a test, answers all four questions and
''' reads the result band. RooSafheh checks, in screen coordinates, that the controls a user must
''' click lie inside their page.
''' </summary>
Public Class Job06to08Tests

    <Fact>
    Public Sub NamesListByGenderAndLetterAndShowMeaningAndOrigin()
        Dim f As frmMain = FormAsly()
        Try
            f.SafhehyNokhost1.Btn2.PerformClick()
            Dim Esm As Asamy = f.Safheye21.Asamy1
            Assert.True(Esm.Visible)
            ' Gender index 1 with the letter filter "شروع با م" must leave exactly these two
            ' names, in this order.
            Esm.cboJensiat.SelectedIndex = 1
            Esm.cboAlefba.SelectedIndex = Esm.cboAlefba.Items.IndexOf("شروع با م")
            Assert.Equal({"مریم", "مینا"}, Esm.cboJostejoo.Items.Cast(Of String)().ToArray())
            Esm.cboJostejoo.SelectedIndex = 1
            ' Once a name is chosen, the default picture is hidden.
            Assert.False(Esm.picPishfarzAsamy.Visible)
            Assert.Equal("مینا", Esm.lblNam.Text)
            ' The name label must be at least as tall as its text measured in its own font, so the
            ' name is not clipped.
            Assert.True(TextRenderer.MeasureText(Esm.lblNam.Text, Esm.lblNam.Font).Height <= Esm.lblNam.Height)
            Assert.Equal("آبگینه، شیشه رنگین", Esm.lblManyEsm.Text)
            Assert.Equal("فارسی", Esm.lblRisheh.Text)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub DietPageComputesIdealWeightAndBmiAndGoesBack()
        Dim f As frmMain = FormAsly()
        Try
            f.SafhehyNokhost1.Btn2.PerformClick()
            f.Safheye21.Tab1.Tab2.PerformClick()
            ' picShoro on the start page opens the calculator page MohasebehShakhesha.
            Klik(f.Safheye21.ShoroMohasebatRejimyVaLaghary1.picShoro)
            Dim m As MohasebehShakhesha = f.Safheye21.MohasebehShakhesha1
            Assert.True(m.Visible)

            ' Devine: (170 - 152.4) * 0.91 + 50 = 66.016
            ' Clicking into a box clears its hint, as a user's click does.
            m.cboJensiatAval.SelectedIndex = 0
            m.txtGhadAval.Focus()
            m.txtGhadAval.Text = "170"
            m.btnMohasebehAval.PerformClick()
            ' The third argument makes xUnit compare to three decimal places, so 66.016 matches
            ' however the label rounds beyond that.
            Assert.Equal(66.016, Adad(m.lblVaznKarbar.Text), 3)

            ' 70 / 1.75^2 = 22.857, the "normal" band above 22
            Klik(m.btnTodeyeBadan)
            m.txtGhadBMI.Focus()
            m.txtGhadBMI.Text = "175"
            m.txtVaznBMI.Focus()
            m.txtVaznBMI.Text = "70"
            m.btnMohasebehTodeyBadan.PerformClick()
            Assert.Equal(22.857, Adad(m.lblBMI.Text), 3)
            ' This is the advice text shown for the normal band.
            Assert.Equal("وزن شما در حد طبیعی مي باشد و جاي هيچگونه نگراني نيست", m.lblTosiehBarayBMI.Text)

            ' lblBargasht hides the calculator and puts the start page back at child index 0.
            Klik(m.lblBargasht)
            Assert.False(m.Visible)
            Assert.Equal(0, f.Safheye21.Controls.GetChildIndex(f.Safheye21.ShoroMohasebatRejimyVaLaghary1))
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub PsychologyTestFoundAndTakenToItsResult()
        Dim f As frmMain = FormAsly()
        Try
            f.SafhehyNokhost1.Btn3.PerformClick()
            Dim Entekhab As EntekhabAzmoonRavanShenasy = f.Saheye31.EntekhabAzmoonRavanShenasy1
            ' The test is picked by its title as it appears in the combo, including the
            ' decorations around it.
            Entekhab.cmbJostejoo.SelectedIndex = Entekhab.cmbJostejoo.Items.IndexOf(":. سنجش فشار روانی .:")
            Assert.Equal("تعداد سوالات آزمون : 4", Entekhab.lblTedadSoalatAzmoon.Text)
            Assert.Equal("تعداد گزينه هاي هر سوال : 3", Entekhab.lblTedadGozinhayHarSoal.Text)
            ' The start button must lie wholly inside the page before it is pressed.
            Assert.True(RooSafheh(f.Saheye31, Entekhab.btnShoroAzmoon))
            Entekhab.btnShoroAzmoon.PerformClick()

            Dim g As GerftanAzmoonRavanshenasy = f.Saheye31.GerftanAzmoonRavanshenasy1
            Assert.True(g.Visible)
            Assert.True(RooSafheh(f.Saheye31, g.rBtn2))
            Assert.True(RooSafheh(f.Saheye31, g.picBady))
            ' Answers "sometimes" (1 point) to all four: 4, the middle band 3..5.
            For i As Integer = 1 To 4
                ' Before each answer, the counter reads question number over total, for example
                ' 2/4.
                Assert.Equal(i & "/4", g.lblSoalChandom.Text)
                ' rBtn2 is the second choice. picBady moves to the next question, and after the
                ' fourth it shows the result panel.
                g.rBtn2.PerformClick()
                Klik(g.picBady)
            Next
            Assert.True(g.PanelNatijehAzmoon.Visible)
            Assert.Equal("فشار روانی متوسط", g.lblOnvanNatijeh.Text)

            ' The back picture hides the test page.
            Klik(g.picBargashtBeSafheyGhabl)
            Assert.False(g.Visible)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Whether ctl lies wholly inside the page, so a user can see and click it.
    ''' </summary>
    Private Shared Function RooSafheh(ByVal Safheh As Control, ByVal ctl As Control) As Boolean
        ' Both rectangles are taken to screen coordinates, so controls nested at any depth compare
        ' in one space. A button whose right edge passes the page's right edge by even one pixel
        ' gives False.
        Return Safheh.RectangleToScreen(Safheh.ClientRectangle).Contains(ctl.RectangleToScreen(ctl.ClientRectangle))
    End Function
End Class
