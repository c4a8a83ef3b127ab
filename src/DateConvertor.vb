' Converts dates between the Shamsi, Gregorian (Miladi), Hijri and Hebrew (Ebri) calendars. Each
' converter builds one DateTime from the source calendar's year, month and day, then reads the
' parts back through the target System.Globalization calendar. No state is shared between calls.
' Most converters return "d/m/y" text, while ShamsiToMiladi and ShamsiToHejri can return a single
' part or another layout chosen by TypeKhoroji. ShamsiAddDays passes its result through
' MiladiToShamsi, and ShamsiBeGhamryXMl instead reads year, month and day values from a per-year
' XML table.
Imports System.Globalization
Module DateConvertor
    ''' <summary>
    ''' Shamsi month names have no placeholder, so month m sits at index m - 1; the Hijri and Miladi
    ''' tables below put an empty string at index 0, so a month number from 1 to 12 indexes them
    ''' directly.
    ''' </summary>
    Public NamMahShamsi = New String() {"فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
    Public NamRoozHafteh = New String() {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهار شنبه", "پنج شنبه", "جمعه"}
    Public NamMahHijri = New String() {"", "محرم", "صفر", "ربیع الاول", "ربیع الثانی", "جمادی الاول", "جمادی الثانی", "رجب", "شعبان", "رمضان", "شوال", "ذیقعده", "ذیحجه"}
    Public NamMahMildi = New String() {"", "ژانویه", "فوریه", "مارس", "آوریل", "می", "ژوئن", "جولای", "آگوست", "سپتامبر", "اکتبر", "نوامبر", "دسامبر"}
    ''' <summary>
    ''' The output types of ShamsiToMiladi and ShamsiToHejri. 0, the full "y/m/d"
    ''' text, has no member.
    ''' </summary>
    Public Enum TypeKhoroji
        Rooz = 1
        Mah = 2
        NamMah = 3
        sal = 4
        ''' <summary>
        ''' Day, month name and year separated by spaces, for example "21 &lt;name&gt; 2021".
        ''' </summary>
        ChandomNamMahSal4 = 5
        ChandomMahSal4 = 6
    End Enum
    '****************************************** changing Shamsi date to Miladi ******************************************
    '**************************************************** Y/M/D *********************************************************
    Public Function ShamsiToMiladi(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, Optional ByVal Type As TypeKhoroji = 0) As String
        ' Any error, such as an invalid Shamsi date in the DateTime constructor, is skipped and
        ' execution continues at the next statement instead of reaching the caller.
        On Error Resume Next
        Dim MnamMah() As String = New String() {"", "ژانویه", "فوریه", "مارس", "آوریل", "می", "ژوئن", "جولای", "آگوست", "سپتامبر", "اکتبر", "نوامبر", "دسامبر"}
        ' The Shamsi parts become one DateTime that the GregorianCalendar then reads; for example
        ' 1400, 1, 1 gives 2021, 3, 21.
        Dim Dte As New DateTime(y, m, d, New PersianCalendar)
        Dim Miladi As New GregorianCalendar
        Select Case Type
            Case 0
                ' The default mode puts the year first, unlike the other modes and the other
                ' converters: 1400/1/1 yields "2021/3/21".
                ShamsiToMiladi = Miladi.GetYear(Dte) & "/" & Miladi.GetMonth(Dte) & "/" & Miladi.GetDayOfMonth(Dte)
            Case TypeKhoroji.Rooz
                ShamsiToMiladi = Miladi.GetDayOfMonth(Dte)
            Case TypeKhoroji.Mah
                ShamsiToMiladi = Miladi.GetMonth(Dte)
            Case TypeKhoroji.NamMah
                ' This mode uses VB's MonthName, which names the month in the current culture,
                ' while ChandomNamMahSal4 takes the name from the local Persian table.
                ShamsiToMiladi = MonthName(Miladi.GetMonth(Dte), False)
            Case TypeKhoroji.sal
                ShamsiToMiladi = Miladi.GetYear(Dte)
            Case TypeKhoroji.ChandomNamMahSal4
                ShamsiToMiladi = Miladi.GetDayOfMonth(Dte) & " " & MnamMah(Miladi.GetMonth(Dte)) & " " & Miladi.GetYear(Dte)
            Case TypeKhoroji.ChandomMahSal4
                ' Day-first layout, the same order the other converters return: "21/3/2021".
                ShamsiToMiladi = Miladi.GetDayOfMonth(Dte) & "/" & Miladi.GetMonth(Dte) & "/" & Miladi.GetYear(Dte)
            Case Else
                ' Type values outside 0 to 6 yield Nothing.
                Return Nothing
        End Select
    End Function
    '************************************  changing miladi date to Shamsi *******************************************
    '**************************************************** Y/M/D *********************************************************
    Public Function MiladiToShamsi(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        ' The Gregorian date is read back through PersianCalendar and returned day first, so 2021,
        ' 3, 21 gives "1/1/1400"; this is the same d/m/y shape ShamsiAddDays accepts as string
        ' input.
        Dim Dte As New DateTime(y, m, d, New GregorianCalendar)
        Dim shamsi As New PersianCalendar
        Return shamsi.GetDayOfMonth(Dte) & "/" & shamsi.GetMonth(Dte) & "/" & shamsi.GetYear(Dte)
    End Function
    '************************************  changing miladi date to Hijri *******************************************
    '**************************************************** Y/M/D *********************************************************
    Public Function MiladiToHijri(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, Optional ByVal Adjust As Integer = 0) As String
        On Error Resume Next
        Dim Hijri As New HijriCalendar
        Dim Dte As New DateTime(y, m, d, New GregorianCalendar)
        ' HijriAdjustment shifts the computed Hijri date by whole days. .NET accepts only -2 to 2,
        ' and any other value throws, which On Error Resume Next skips, so the calendar's own
        ' adjustment stays in place.
        Hijri.HijriAdjustment = Adjust

        Return Hijri.GetDayOfMonth(Dte) & "/" & Hijri.GetMonth(Dte) & "/" & Hijri.GetYear(Dte)

    End Function
    '************************************  changing Hijri date to Miladi *******************************************
    '**************************************************** Y/M/D *********************************************************
    Public Function HijriToMiladi(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        ' No adjustment is set here, so the result can differ from reversing a MiladiToHijri call
        ' that used a nonzero Adjust.
        Dim Dte As New DateTime(y, m, d, New HijriCalendar)
        Dim Miladi As New GregorianCalendar
        Return Miladi.GetDayOfMonth(Dte) & "/" & Miladi.GetMonth(Dte) & "/" & Miladi.GetYear(Dte)
    End Function
    '************************************  changing Hijri date to Shamsi *******************************************
    '**************************************************** Y/M/D *********************************************************
    Public Function HijriToShamsi(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        Dim Dte As New DateTime(y, m, d, New HijriCalendar)
        Dim Shamsi As New PersianCalendar
        Return Shamsi.GetDayOfMonth(Dte) & "/" & Shamsi.GetMonth(Dte) & "/" & Shamsi.GetYear(Dte)
    End Function
    '********************************  changing shamsi date to Hijri ******************************************
    '**************************************************** Y/M/D *********************************************************
    Public Function ShamsiToHejri(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, Optional ByVal Adjust As Integer = 0, Optional ByVal Type As TypeKhoroji = 0) As String
        On Error Resume Next
        Dim Dte As New DateTime(y, m, d, New PersianCalendar)
        ' Hijri month names, with index 0 empty so GetMonth's 1 to 12 indexes directly.
        Dim MnamMah() As String = New String() {"", "محرم", "صفر", "ربیع الاول", "ربیع الثانی", "جمادی الاول", "جمادی الثانی", "رجب", "شعبان", "رمضان", "شوال", "ذیقعده", "ذیحجه"}
        Dim Hejri As New HijriCalendar
        ' Same day shift and -2 to 2 range as in MiladiToHijri.
        Hejri.HijriAdjustment = Adjust
        Select Case Type
            Case 0
                ' As in ShamsiToMiladi, only the default mode is year first.
                ShamsiToHejri = Hejri.GetYear(Dte) & "/" & Hejri.GetMonth(Dte) & "/" & Hejri.GetDayOfMonth(Dte)
            Case TypeKhoroji.Rooz
                ShamsiToHejri = Hejri.GetDayOfMonth(Dte)
            Case TypeKhoroji.Mah
                ShamsiToHejri = Hejri.GetMonth(Dte)
            Case TypeKhoroji.NamMah
                ' Unlike ShamsiToMiladi, NamMah here reads the local table, so the month name is
                ' always Persian.
                ShamsiToHejri = MnamMah(Hejri.GetMonth(Dte))
            Case TypeKhoroji.sal
                ShamsiToHejri = Hejri.GetYear(Dte)
            Case TypeKhoroji.ChandomNamMahSal4
                ShamsiToHejri = Hejri.GetDayOfMonth(Dte) & " " & MnamMah(Hejri.GetMonth(Dte)) & " " & Hejri.GetYear(Dte)
            Case TypeKhoroji.ChandomMahSal4
                ShamsiToHejri = Hejri.GetDayOfMonth(Dte) & "/" & Hejri.GetMonth(Dte) & "/" & Hejri.GetYear(Dte)
            Case Else
                Return Nothing
        End Select
    End Function
    '********************************  changing Shamsi date to Ebri ******************************************
    Public Function ShamsiToEbri(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        ' HebrewCalendar numbers months 1 to 13 in leap years, so the middle part of the result
        ' can be 13.
        Dim Dte As New DateTime(y, m, d, New PersianCalendar)
        Dim Ebri As New HebrewCalendar
        Return Ebri.GetDayOfMonth(Dte) & "/" & Ebri.GetMonth(Dte) & "/" & Ebri.GetYear(Dte)
    End Function
    '********************************  changing Miladi date to Ebri ******************************************
    Public Function MiladiToEbri(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        Dim Dte As New DateTime(y, m, d, New GregorianCalendar)
        Dim Ebri As New HebrewCalendar
        Return Ebri.GetDayOfMonth(Dte) & "/" & Ebri.GetMonth(Dte) & "/" & Ebri.GetYear(Dte)
    End Function
    '********************************  changing Hijri date to Ebri ******************************************
    Public Function HijriToEbri(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        Dim Dte As New DateTime(y, m, d, New HijriCalendar)
        Dim Ebri As New HebrewCalendar
        Return Ebri.GetDayOfMonth(Dte) & "/" & Ebri.GetMonth(Dte) & "/" & Ebri.GetYear(Dte)
    End Function
    '********************************  changing Ebri date to Shamsi ******************************************
    Public Function EbriToShamsi(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        ' Hebrew input months run up to 13 only in leap years, and a month the year lacks is an
        ' error that gets skipped.
        Dim Dte As New DateTime(y, m, d, New HebrewCalendar)
        Dim Shamsi As New PersianCalendar
        Return Shamsi.GetDayOfMonth(Dte) & "/" & Shamsi.GetMonth(Dte) & "/" & Shamsi.GetYear(Dte)
    End Function
    '********************************  changing Ebri date to Miladi ******************************************
    Public Function EbriToMiladi(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As String
        On Error Resume Next
        Dim Dte As New DateTime(y, m, d, New HebrewCalendar)
        Dim Miladi As New GregorianCalendar
        Return Miladi.GetDayOfMonth(Dte) & "/" & Miladi.GetMonth(Dte) & "/" & Miladi.GetYear(Dte)
    End Function
    '********************************  changing Ebri date to Hijri ******************************************
    Public Function EbriToHijri(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer, Optional ByVal Adjust As Integer = 0) As String
        On Error Resume Next
        Dim Dte As New DateTime(y, m, d, New HebrewCalendar)
        Dim Hijri As New HijriCalendar
        Hijri.HijriAdjustment = Adjust
        Return Hijri.GetDayOfMonth(Dte) & "/" & Hijri.GetMonth(Dte) & "/" & Hijri.GetYear(Dte)
    End Function
    '**************************************** adding number of days to shamsi date *******************************************
    Public Function ShamsiAddDays(ByVal ChandRooz As Integer, Optional ByVal TarikhKoly As String = "rooz/mah/sal", Optional ByVal y As Integer = 0, Optional ByVal m As Integer = 0, Optional ByVal d As Integer = 0) As String
        ' There is no On Error Resume Next here, so an invalid date or a badly formed string
        ' throws to the caller.
        Dim Dte As New DateTime
        ' The default text acts as a marker meaning "use y, m and d"; any other string is parsed
        ' as a date.
        If TarikhKoly = "rooz/mah/sal" Then
            Dte = New DateTime(y, m, d, New PersianCalendar)
            ' DateTime's Year, Month and Day are Gregorian whatever calendar built the value, so
            ' the shifted date goes through MiladiToShamsi to return as Shamsi "d/m/y". Example:
            ' 1400, 1, 1 plus 10 days is 2021-03-31, returned as "11/1/1400". A negative ChandRooz
            ' moves backwards.
            Return MiladiToShamsi((Dte.AddDays(ChandRooz).Year), (Dte.AddDays(ChandRooz).Month), (Dte.AddDays(ChandRooz).Day))
        Else
            ' The string is read as day/month/year, matching MiladiToShamsi output, so a result
            ' can be fed back in. A string with fewer than three parts fails on index 2, and the
            ' parts are converted to Integer implicitly.
            Dim T() As String = Split(TarikhKoly, "/")
            Dte = New DateTime(T(2), T(1), T(0), New PersianCalendar)
            Return MiladiToShamsi((Dte.AddDays(ChandRooz).Year), (Dte.AddDays(ChandRooz).Month), (Dte.AddDays(ChandRooz).Day))
        End If
    End Function
    ''' <summary>
    ''' Fills the three ByRef outputs from the XML table for the Shamsi year. Each Shamsi month node
    ''' holds a count of entries, and each entry gives a "start-end" span of Shamsi days plus a
    ''' year, a month number and a starting-day offset.
    ''' </summary>
    Public Sub ShamsiBeGhamryXMl(ByVal SalShamsi As Integer, ByVal MahShamsi As Integer, ByVal RoozShamsi As Integer, _
                                 ByRef SalGhamary As Integer, ByRef MahGhamary As Integer, ByRef RoozGhamary As Integer)


        ' A failure to open the file is swallowed, and the reads below still run.
        Try
            ReadXml.openXml(MahlNasbBarnameh & "\Taghvim" & SalShamsi & ".xml")
        Catch ex As Exception
        End Try
        ' The count comes back as text and is converted implicitly to the loop bound.
        Dim TedadMahehayGhamry As String = ReadXml.ReadNode("/Taghvim" & SalShamsi & "/M" & MahShamsi & "/TedadMahehayGhamry")
        Dim BazehMahGhamary() As String
        Dim AddRooz As Integer = 0, ShoroBazeh As Integer = 0
        For I As Integer = 1 To TedadMahehayGhamry
            BazehMahGhamary = Split(ReadXml.ReadNode("/Taghvim" & SalShamsi & "/M" & MahShamsi & "/Mah" & I & "/BazehShamsi"), "-")
            ' Entries are checked in file order and the first whose end day is at least RoozShamsi
            ' wins, so the spans must be listed in ascending order.
            If CInt(BazehMahGhamary(1)) >= RoozShamsi Then
                SalGhamary = ReadXml.ReadNode("/Taghvim" & SalShamsi & "/M" & MahShamsi & "/Mah" & I & "/SalGhamry")
                MahGhamary = ReadXml.ReadNode("/Taghvim" & SalShamsi & "/M" & MahShamsi & "/Mah" & I & "/ShomarehMah")
                AddRooz = ReadXml.ReadNode("/Taghvim" & SalShamsi & "/M" & MahShamsi & "/Mah" & I & "/AddShoroMahGhamary")
                ShoroBazeh = BazehMahGhamary(0)
                Exit For
            End If
        Next
        ' This loop adds RoozShamsi - ShoroBazeh + 1, so RoozGhamary ends as AddShoroMahGhamary +
        ' RoozShamsi - ShoroBazeh. Example: span "10-29", offset 1 and day 12 give 1 + 3 - 1 = 3.
        For I As Integer = ShoroBazeh To RoozShamsi
            AddRooz += 1
        Next
        ' If no span matched, ShoroBazeh and AddRooz stay 0, so RoozGhamary equals RoozShamsi and
        ' the year and month outputs keep the caller's values.
        RoozGhamary = AddRooz - 1
    End Sub

End Module
