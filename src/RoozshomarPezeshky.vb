' Fills a calendar view for today: a month-and-day key selects a node in RoozShomar.xml for the
' text box, while the two labels show today's day and month name in the Gregorian and Persian
' calendars.
Imports System.Globalization

Public Class RoozshomarPezeshky

    Dim ShamsiDate As New PersianCalendar()
    Dim MiladiDate As New GregorianCalendar()

#Region "-Sob"
    Public Sub AmadehSazi()
        Dim RoozText As String
        Dim KelidRooz As String = Nothing
        RoozText = Now.Day
        ' Days 1 to 9 get a leading zero so every key has two digits; days 10 and up pass through
        ' unchanged.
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
        ' Now.Month is an Integer, so each string case is compared as a number; on 5 March this
        ' builds mar05.
        Select Case Now.Month
            Case "01"
                KelidRooz = "jan" & RoozText
            Case "02"
                KelidRooz = "feb" & RoozText
            Case "03"
                KelidRooz = "mar" & RoozText
            Case "04"
                KelidRooz = "apr" & RoozText
            Case "05"
                KelidRooz = "may" & RoozText
            Case "06"
                KelidRooz = "jun" & RoozText
            Case "07"
                KelidRooz = "jul" & RoozText
            Case "08"
                KelidRooz = "aug" & RoozText
            Case "09"
                KelidRooz = "sep" & RoozText
            Case "10"
                KelidRooz = "oct" & RoozText
            Case "11"
                KelidRooz = "nov" & RoozText
            Case "12"
                KelidRooz = "dec" & RoozText
        End Select

        Call openXml(MahlNasbBarnameh & "/RoozShomar.xml")
        txtRoozShomar.Text = ReadNode("/RoozShomar/" & KelidRooz)
        lblTarikhMiladi.Text = MiladiDate.GetDayOfMonth(Now).ToString & " " & DateConvertor.NamMahMildi(MiladiDate.GetMonth(Now))
        ' NamMahShamsi is given the month minus one, while NamMahMildi gets the month as is, so
        ' the two are indexed from different bases.
        lblTarikhShamsi.Text = ShamsiDate.GetDayOfMonth(Now).ToString & " " & DateConvertor.NamMahShamsi(ShamsiDate.GetMonth(Now) - 1)
    End Sub
#End Region

End Class
