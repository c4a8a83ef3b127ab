Imports System.Globalization

''' <summary>
''' Shows today's note from RoozShomar.xml and today's Gregorian and Persian dates.
''' </summary>
Public Class RoozshomarPezeshky

    Dim ShamsiDate As New PersianCalendar()
    Dim MiladiDate As New GregorianCalendar()

#Region "-Sob"
    Public Sub AmadehSazi()
        Dim RoozText As String
        Dim ShomarehMah As String = Nothing
        RoozText = Now.Day
        ' Pads the day to two digits so the XML key matches, e.g. day 7 becomes "07".
        Select Case RoozText
            Case "1"
                RoozText = "01"
            Case "2"
                RoozText = "02"
            Case "3"
                RoozText = "03"
            Case "4"
                RoozText = "04"
            Case "5"
                RoozText = "05"
            Case "6"
                RoozText = "06"
            Case "7"
                RoozText = "07"
            Case "8"
                RoozText = "08"
            Case "9"
                RoozText = "09"
        End Select
        Dim TamrinTxt As Integer = Now.Month
        ' The month is an Integer, so each string case is compared as a number and "01" matches 1.
        Select Case TamrinTxt
            Case "01"
                ShomarehMah = "jan" & RoozText
            Case "02"
                ShomarehMah = "feb" & RoozText
            Case "03"
                ShomarehMah = "mar" & RoozText
            Case "04"
                ShomarehMah = "apr" & RoozText
            Case "05"
                ShomarehMah = "may" & RoozText
            Case "06"
                ShomarehMah = "jun" & RoozText
            Case "07"
                ShomarehMah = "jul" & RoozText
            Case "08"
                ShomarehMah = "aug" & RoozText
            Case "09"
                ShomarehMah = "sep" & RoozText
            Case "10"
                ShomarehMah = "oct" & RoozText
            Case "11"
                ShomarehMah = "nov" & RoozText
            Case "12"
                ShomarehMah = "dec" & RoozText
        End Select

        Call openXml(MahlNasbBarnameh & "/RoozShomar.xml")
        ' The node name is the month abbreviation plus the two-digit day. For 7 March it is
        ' /RoozShomar/mar07.
        txtRoozShomar.Text = ReadNode("/RoozShomar/" & ShomarehMah)
        lblTarikhMiladi.Text = MiladiDate.GetDayOfMonth(Now).ToString & " " & DateConvertor.NamMahMildi(MiladiDate.GetMonth(Now))
        ' NamMahShamsi gets a zero-based month (1..12 becomes 0..11), while NamMahMildi gets the
        ' month unchanged.
        lblTarikhShamsi.Text = ShamsiDate.GetDayOfMonth(Now).ToString & " " & DateConvertor.NamMahShamsi(ShamsiDate.GetMonth(Now) - 1)
    End Sub
#End Region

End Class
