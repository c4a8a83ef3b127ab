' Partial user control that turns typed body measurements into muscle-mass, body-surface-area and
' frame-size results. Each calculation reads its own text boxes and, where it uses one, a sex
' combo box. It returns silently when an input is not numeric or no sex is chosen. Otherwise it
' writes a Persian sentence into its own answer label and makes that label visible. TextChanged
' handlers wipe a box whose text turns non-numeric unless it holds its hint text, and GotFocus
' handlers empty a box so the hint goes away. AmadehSazi resets the control to the ideal-weight
' panel, and lblBargasht raises BargashtClickShod for the host.
Partial Public Class MohasebehShakhesha
    Inherits System.Windows.Forms.UserControl

#Region "Declaration"

    ''' <summary>
    ''' Indicator identifiers numbered from 1; AmadehSazi stores VaznIdehal in ShakhesJari as the
    ''' starting one.
    ''' </summary>
    Enum Shakhesha
        VaznIdehal = 1
        TodeyeBadan = 2
        CharbyeBadan = 3
        MasrafKalory = 4
        TodeyeAzoleh = 5
        TaeinJoseh = 6
    End Enum

    ''' <summary>
    ''' Parameterless signature for BargashtClickShod, which lblBargasht_Click raises.
    ''' </summary>
    Public Delegate Sub BargashtClickShodEventHandler()

#End Region

#Region "Mohasebeh Shakhes Tode ye Azoleh"
    ''' <summary>
    ''' Any edit that leaves non-numeric text clears the whole box; the exact hint text is let
    ''' through so the placeholder can be shown.
    ''' </summary>
    Private Sub txtVazn3TodeyeAzolehSathBadan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVazn3TodeyeAzolehSathBadan.TextChanged
        If txtVazn3TodeyeAzolehSathBadan.Text = "وزن (کیلوگرم)" Then Return
        If Not IsNumeric(txtVazn3TodeyeAzolehSathBadan.Text) Then txtVazn3TodeyeAzolehSathBadan.Text = ""
    End Sub

    Private Sub txtGhad3TodeyeAzolehSathBadan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhad3TodeyeAzolehSathBadan.GotFocus
        ' Emptying the box raises TextChanged, where empty text is not numeric and is set to empty
        ' again.
        txtGhad3TodeyeAzolehSathBadan.Text = Nothing
    End Sub

    Private Sub txtGhad3TodeyeAzolehSathBadan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhad3TodeyeAzolehSathBadan.TextChanged
        If txtGhad3TodeyeAzolehSathBadan.Text = "قد (سانتی متر)" Then Return
        If Not IsNumeric(txtGhad3TodeyeAzolehSathBadan.Text) Then txtGhad3TodeyeAzolehSathBadan.Text = ""
    End Sub

    Private Sub btnMohasebehTodeyeAzoleh1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehTodeyeAzoleh1.Click
        ' Stops on fields that are blank or still show their hint, or when no sex is chosen.
        If Not IsNumeric(txtVazn1TodeyeAzoleh.Text) Or Not IsNumeric(txtDorKamarTodeyeAzoleh.Text) Or cboJensiat1TodeyeAzoleh.SelectedIndex = -1 Then Return

        Dim OmumiVazn As Single = txtVazn1TodeyeAzoleh.Text
        Dim OmumiDorKamar As Single = txtDorKamarTodeyeAzoleh.Text

        ' Converts kilograms to pounds and centimetres to inches before the constants are applied;
        ' for example 80 kg and 90 cm become about 176.21 and 35.43.
        OmumiVazn = OmumiVazn / 0.454
        OmumiDorKamar = OmumiDorKamar / 2.54

        ' With that example, 4.15 × 35.43 ≈ 147.05 and 1.082 × 176.21 ≈ 190.66, so their absolute
        ' difference is about 43.61.
        Dim MohasebehShode_kamar As Single = 4.15 * OmumiDorKamar
        Dim MohasebehShode_vazn As Single = 1.082 * OmumiVazn

        Dim VaznBedoonCharby As Single = 0
        Dim MohasebehShode_darsadcharbi As Single = 0
        ' Index 0 uses 98.42 and index 1 uses 76.76; for the example, index 0 gives |(98.42 +
        ' 43.61 − 176.21) / 176.21 × 100| ≈ 19.40. Any other index leaves the percentage at 0. A
        ' weight of 0 makes the quotient infinite, and CDec then throws OverflowException.
        Select Case cboJensiat1TodeyeAzoleh.SelectedIndex
            Case 0
                MohasebehShode_darsadcharbi = Math.Abs(CDec((98.42 + Math.Abs(MohasebehShode_kamar - MohasebehShode_vazn) - OmumiVazn) / OmumiVazn * 100))
            Case 1
                MohasebehShode_darsadcharbi = Math.Abs(CDec((76.76 + Math.Abs(MohasebehShode_kamar - MohasebehShode_vazn) - OmumiVazn) / OmumiVazn * 100))
        End Select

        ' Uses the weight as typed in kilograms, not the pound value: 80 × (100 − 19.40) / 100 ≈
        ' 64.48, which CInt shows as 64.
        VaznBedoonCharby = CSng(txtVazn1TodeyeAzoleh.Text) * (100 - MohasebehShode_darsadcharbi) / 100

        lblJavabTodeyeAzoleh1.Text = "شاخص توده ی عضله ی شما برابر " & CInt(VaznBedoonCharby) & " می باشد"
        If lblJavabTodeyeAzoleh1.Visible = False Then lblJavabTodeyeAzoleh1.Visible = True

        MohasebehShode_darsadcharbi = 0
        VaznBedoonCharby = 0
    End Sub

    Private Sub btnMohasebehTodeyeAzoleh2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehTodeyeAzoleh2.Click
        If Not IsNumeric(txtVazn2TodeyeAzoleh.Text) Or Not IsNumeric(txtGhad1TodeyeAzoleh.Text) Or cboJensiat2TodeyeAzoleh.SelectedIndex = -1 Then Return

        Dim OmumiVazn As Single = txtVazn2TodeyeAzoleh.Text
        Dim MajzoorGhad As Single = CSng(txtGhad1TodeyeAzoleh.Text) * CSng(txtGhad1TodeyeAzoleh.Text)
        Dim MajzoorVazn As Single = OmumiVazn * OmumiVazn

        Dim ShakhesBadam As Single = 0

        ' Subtracts a sex-specific multiple of weight² / height² from a multiple of weight; 70 and
        ' 175 at index 0 give 1.1 × 70 − 128 × 4900 / 30625 = 77 − 20.48 = 56.52. Any other index
        ' leaves 0. A height of 0 with a nonzero weight makes the ratio infinite, and CDec then
        ' throws.
        Select Case cboJensiat2TodeyeAzoleh.SelectedIndex
            Case 0
                ShakhesBadam = Math.Abs(CDec(1.1 * OmumiVazn - 128 * (MajzoorVazn / MajzoorGhad)))
            Case 1
                ShakhesBadam = Math.Abs(CDec(1.07 * OmumiVazn - 148 * (MajzoorVazn / MajzoorGhad)))
        End Select

        ' CInt rounds to the nearest integer, with halves going to the even one, so 56.52 is shown
        ' as 57.
        lblJavabTodeyeAzoleh2.Text = "شاخص توده ی عضله ی شما برابر " & CInt(ShakhesBadam) & " می باشد"
        If lblJavabTodeyeAzoleh2.Visible = False Then lblJavabTodeyeAzoleh2.Visible = True

        OmumiVazn = 0
        MajzoorGhad = 0
        MajzoorVazn = 0
        ShakhesBadam = 0
    End Sub

    Private Sub btnMohasebehTodeyeAzolehSathBadan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehTodeyeAzolehSathBadan.Click
        If Not IsNumeric(txtVazn3TodeyeAzolehSathBadan.Text) Or Not IsNumeric(txtGhad3TodeyeAzolehSathBadan.Text) Then Return

        Dim OmumiVazn As Single = txtVazn3TodeyeAzolehSathBadan.Text
        Dim OmumiGhad As Single = txtGhad3TodeyeAzolehSathBadan.Text

        ' For 175 cm and 70 kg: 1.75^0.725 ≈ 1.500 and 70^0.425 ≈ 6.084, and their product times
        ' 0.20247 gives about 1.848, shown as 1.85.
        Dim Sath As Single = 0
        ' Height in metres is raised to 0.725 and weight to 0.425; the area is shown to two
        ' decimals.
        Sath = ((OmumiGhad / 100) ^ 0.725) * (OmumiVazn ^ 0.425) * 0.20247
        lblJavabTodeyeAzolehSathBadan.Text = "مساحت سطح بدن شما برابر " & Math.Round(Sath, 2) & " می باشد"
        If lblJavabTodeyeAzolehSathBadan.Visible = False Then lblJavabTodeyeAzolehSathBadan.Visible = True

        Sath = 0
        OmumiVazn = 0
        OmumiGhad = 0
    End Sub

#End Region

#Region "Mohasebeh Shakhes Tain Joseh"

    Private Sub txtGhadTaeinJoseh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadTaeinJoseh.GotFocus
        txtGhadTaeinJoseh.Text = Nothing
    End Sub

    Private Sub txtGhadTaeinJoseh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGhadTaeinJoseh.TextChanged
        If txtGhadTaeinJoseh.Text = "قد (سانتی متر)" Then Return
        If Not IsNumeric(txtGhadTaeinJoseh.Text) Then txtGhadTaeinJoseh.Text = ""
    End Sub

    Private Sub txtMochDastTaeinJoseh_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMochDastTaeinJoseh.GotFocus
        txtMochDastTaeinJoseh.Text = Nothing
    End Sub

    Private Sub txtMochDastTaeinJoseh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMochDastTaeinJoseh.TextChanged
        If txtMochDastTaeinJoseh.Text = "مچ دست (سانتی متر)" Then Return
        If Not IsNumeric(txtMochDastTaeinJoseh.Text) Then txtMochDastTaeinJoseh.Text = ""
    End Sub

    Private Sub btnMohasebehTaeinJoseh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMohasebehTaeinJoseh.Click
        If Not IsNumeric(txtGhadTaeinJoseh.Text) Or Not IsNumeric(txtMochDastTaeinJoseh.Text) Or cboJensiatTaeinJoseh.SelectedIndex = -1 Then Return

        Dim OmumiMochDast As Single = txtMochDastTaeinJoseh.Text
        Dim OmumiGhad As Single = txtGhadTaeinJoseh.Text

        Dim Javab As Double = 0
        ' Frame size comes from height divided by wrist size; 175 / 17 ≈ 10.29 lands in the middle
        ' band for both indexes.
        Javab = OmumiGhad / OmumiMochDast

        Dim Tosif As String = Nothing

        ' A higher ratio means a smaller frame; index 0 counts exactly 10.4 as small, and index 1
        ' counts exactly 11 as medium. A wrist of 0 gives an infinite ratio and so small. If both
        ' are 0 the ratio is NaN, no branch matches and Tosif stays Nothing, leaving the label
        ' without a size word, as it also does for any other index.
        Select Case cboJensiatTaeinJoseh.SelectedIndex
            Case 0
                If Javab >= 10.4 Then
                    Tosif = "کوچک"
                ElseIf Javab >= 9.6 And Javab < 10.4 Then
                    Tosif = "متوسط"
                ElseIf Javab < 9.6 Then
                    Tosif = "درشت"
                End If
            Case 1
                If Javab > 11 Then
                    Tosif = "کوچک"
                ElseIf Javab <= 11 And Javab >= 10.1 Then
                    Tosif = "متوسط"
                ElseIf Javab < 10.1 Then
                    Tosif = "درشت"
                End If
        End Select

        lblJavabTaeinJoseh.Text = "اندام شما " & Tosif & " می باشد"
        If lblJavabTaeinJoseh.Visible = False Then lblJavabTaeinJoseh.Visible = True

        Javab = 0
        OmumiMochDast = 0
        OmumiGhad = 0
        Tosif = Nothing
    End Sub

#End Region

#Region "Amadeh Sazi"

    ''' <summary>
    ''' Calls BargashtDokmehayGhablBeHalatAvalyeh with btnVaznIdehal, records the ideal-weight
    ''' indicator as current and raises its panel above the others.
    ''' </summary>
    Public Sub AmadehSazi()
        Call BargashtDokmehayGhablBeHalatAvalyeh(btnVaznIdehal)
        ShakhesJari = Shakhesha.VaznIdehal
        PanelVaznIdehal.BringToFront()

    End Sub

#End Region

#Region "Bargasht"

    ''' <summary>
    ''' Only raises the event; the subscriber decides what going back does.
    ''' </summary>
    Private Sub lblBargasht_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblBargasht.Click
        RaiseEvent BargashtClickShod()
    End Sub

    Private Sub lblBargasht_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblBargasht.MouseLeave
        Me.lblBargasht.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Fires on every pointer move over the label, turning it green-yellow; MouseLeave restores
    ''' white, which gives a hover highlight.
    ''' </summary>
    Private Sub lblBargasht_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblBargasht.MouseMove
        Me.lblBargasht.ForeColor = Color.GreenYellow
    End Sub

#End Region

End Class
