' Jobs 2 to 5: home button 1 opens Safheye1, whose three tabs are the day calendar with the poem,
' the medical day note and the Hafez fortune.
Friend Module Safheye1Komaki
    ''' <summary>
    ''' Persian month names in calendar order, read at month minus one, so pc.GetMonth(Now) - 1
    ''' gives the name the Persian date label should show.
    ''' </summary>
    Public NamMahhayShamsi As String() = {"فروردین", "اردیبهشت", "خرداد", "تیر", "مرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}
    ''' <summary>
    ''' Persian spellings of the Gregorian months, read at Now.Month - 1, for the expected Gregorian
    ''' date labels.
    ''' </summary>
    Public NamMahhayMiladi As String() = {"ژانویه", "فوریه", "مارس", "آوریل", "می", "ژوئن", "جولای", "آگوست", "سپتامبر", "اکتبر", "نوامبر", "دسامبر"}

    ''' <summary>
    ''' Home button 1, as a click reaches Safheye1.
    ''' </summary>
    Function BazKardanSafheye1() As Safheye1
        Dim f As frmMain = FormAsly()
        ' PerformClick raises the click at once, and DoEvents then handles any window messages the
        ' click queued before the page is returned.
        f.SafhehyNokhost1.Btn1.PerformClick()
        Application.DoEvents()
        Return f.Safheye11
    End Function

    ''' <summary>
    ''' Puts the month calendar back on today and goes home with the bottom home button.
    ''' </summary>
    Sub BargashtAzSafheye1()
        Dim f As frmMain = FormAsly()
        Dim pc As New Globalization.PersianCalendar
        Dim m As TaghvimMahaneh = f.Safheye11.TaghvimRooz1.TaghvimMahaneh1
        ' Leaves the calendar on today's month and day, so whatever uses the form next does not
        ' start on a month a test moved to.
        BoroBeMah(m, pc.GetYear(Now), pc.GetMonth(Now))
        KlikRooz(m, pc.GetDayOfMonth(Now))
        f.btnSafhehyNokhost.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Steps the month calendar with its arrows to month Mah of year Sal.
    ''' </summary>
    Sub BoroBeMah(ByVal m As TaghvimMahaneh, ByVal Sal As Integer, ByVal Mah As Integer)
        ' Months are compared as one count, Sal * 12 + Mah. For example, year 1402 month 3 is
        ' 16827 and year 1403 month 1 is 16837, so ten clicks go forward.
        Do While m.SalEntekhaby * 12 + m.MahEntekhaby > Sal * 12 + Mah
            ' Each click on lblMahGhabl is counted on to move back exactly one month, so this loop
            ' stops once the shown month is no later than the target.
            Klik(m.lblMahGhabl)
        Loop
        ' Runs only if the first loop did not already reach the target, that is, when the shown
        ' month was earlier.
        Do While m.SalEntekhaby * 12 + m.MahEntekhaby < Sal * 12 + Mah
            Klik(m.lblMahBaad)
        Loop
    End Sub

    ''' <summary>
    ''' Clicks the cell of day Rooz in the shown month.
    ''' </summary>
    Sub KlikRooz(ByVal m As TaghvimMahaneh, ByVal Rooz As Integer)
        ' Day cells are the Labels whose Tag holds an Integer day. Single throws unless exactly
        ' one label matches, so Rooz must appear once in the shown month.
        Klik(m.Controls.OfType(Of Label)().Single(Function(l) TypeOf l.Tag Is Integer AndAlso CInt(l.Tag) = Rooz))
    End Sub

    ''' <summary>
    ''' Poem n of purepoem.xml as the page shows it: four lines with a one-space line between.
    ''' </summary>
    Function SherFile(ByVal n As Integer) As String
        Dim x As New Xml.XmlDocument
        ' The poems are read from the folder held in MahlNasbBarnameh.
        x.Load(MahlNasbBarnameh & "\purepoem.xml")
        ' Takes children M1 to M4 of node purepoem{n}, drops every hyphen and joins them with
        ' newline, space, newline. For n = 5 it reads /purepoem/purepoem5/M1 through M4.
        Return String.Join(vbNewLine & " " & vbNewLine, {1, 2, 3, 4}.Select(Function(i) x.SelectSingleNode("/purepoem/purepoem" & n & "/M" & i).InnerText.Replace("-", "")))
    End Function
End Module

Public Class Job02to05Safheye1Tests
    <Fact>
    Public Sub Job02DayCalendarShowsTodayThenNowruzDatesAndEvent()
        ' Every test below returns home in Finally, so a failed assert does not leave Safheye1
        ' open.
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            Dim r As TaghvimRooz = s.TaghvimRooz1
            Assert.True(s.Visible)
            ' A child index of 0 means the control is first in z-order, so the day calendar is the
            ' page in front.
            Assert.Equal(0, s.Controls.GetChildIndex(r))
            ' The Gregorian label reads day, month name and year. On 5 March 2024 it is 5,
            ' NamMahhayMiladi(2), then 2024.
            Assert.Equal(Now.Day & " " & NamMahhayMiladi(Now.Month - 1) & " " & Now.Year, r.lblTarikhMilady.Text)
            Dim pc As New Globalization.PersianCalendar
            Dim Sal As Integer = pc.GetYear(Now)
            BoroBeMah(r.TaghvimMahaneh1, Sal, 1)
            KlikRooz(r.TaghvimMahaneh1, 1)
            ' Building a Date with the PersianCalendar turns 1 Farvardin of the current Persian
            ' year into its Gregorian date. Its day and year must appear in the label with the
            ' month March.
            Dim Nowruz As New Date(Sal, 1, 1, pc)
            Assert.Equal("فروردین " & Sal, r.TaghvimMahaneh1.lblNamMah.Text)
            Assert.Equal(Nowruz.Day & " مارس " & Nowruz.Year, r.lblTarikhMilady.Text)
            ' The lunar label must end with the Hijri year of that same date, as HijriCalendar
            ' reckons it.
            Assert.EndsWith(" " & New Globalization.HijriCalendar().GetYear(Nowruz), r.lblTarikhGhamary.Text)
            Assert.StartsWith("آغاز نوروز و سال نو خورشیدی", r.lblRokhdad.Text)
        Finally
            BargashtAzSafheye1()
        End Try
    End Sub

    <Fact>
    Public Sub Job03PoemOfTheDayPagesForward()
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            Dim r As TaghvimRooz = s.TaghvimRooz1
            ' lblSher.Tag holds the number of the poem being shown.
            Dim n As Integer = CInt(r.lblSher.Tag)
            Assert.InRange(n, 1, 314)
            Assert.Equal(SherFile(n), r.lblSher.Text)
            ' picChap must move to the next poem in purepoem.xml, Tag n + 1, and show its text.
            Klik(r.picChap)
            Assert.Equal(n + 1, CInt(r.lblSher.Tag))
            Assert.Equal(SherFile(n + 1), r.lblSher.Text)
        Finally
            BargashtAzSafheye1()
        End Try
    End Sub

    <Fact>
    Public Sub Job04MedicalTabShowsTodaysNoteAndDates()
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            ' Tab2 brings the medical day note page to the front.
            s.Tab1.Tab2.PerformClick()
            Dim p As RoozshomarPezeshky = s.RoozshomarPezeshky1
            Assert.Equal(0, s.Controls.GetChildIndex(p))
            Dim x As New Xml.XmlDocument
            x.Load(MahlNasbBarnameh & "\RoozShomar.xml")
            ' The node name is the invariant-culture month abbreviation and two-digit day, in
            ' lower case. For 5 March the XPath is /RoozShomar/mar05.
            Dim Yaddasht As String = x.SelectSingleNode("/RoozShomar/" & Now.ToString("MMMdd", Globalization.CultureInfo.InvariantCulture).ToLower()).InnerText
            Assert.NotEmpty(Yaddasht)
            Assert.Equal(Yaddasht, p.txtRoozShomar.Text)
            Dim pc As New Globalization.PersianCalendar
            Assert.Equal(Now.Day & " " & NamMahhayMiladi(Now.Month - 1), p.lblTarikhMiladi.Text)
            ' The Persian date label shows the day and month name with no year.
            Assert.Equal(pc.GetDayOfMonth(Now) & " " & NamMahhayShamsi(pc.GetMonth(Now) - 1), p.lblTarikhShamsi.Text)
        Finally
            BargashtAzSafheye1()
        End Try
    End Sub

    <Fact>
    Public Sub Job05HafezTabAsksForIntentionThenShowsAFortune()
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            s.Tab1.Tab3.PerformClick()
            Dim h As FalnamehHafez = s.FalnamehHafez1
            Assert.Equal(0, s.Controls.GetChildIndex(h))
            ' Before a fortune is drawn, the ghazal box holds the prompt and the interpretation
            ' box is empty.
            Assert.Equal("نیتی در دل کنید، سپس دکمه «گرفتن فال» را بزنید.", h.txtGhazal.Text)
            Assert.Equal("", h.txtTabir.Text)
            h.btnGereftanFal.PerformClick()
            Dim x As New Xml.XmlDocument
            x.Load(MahlNasbBarnameh & "\Hafez.xml")
            ' The drawn fortune is found by matching the shown interpretation against every child
            ' of Hafez that has a Tabir. Single needs exactly one match, so interpretations must
            ' differ.
            Dim Fal As Xml.XmlNode = x.SelectNodes("/Hafez/*[Tabir]").Cast(Of Xml.XmlNode)().Single(Function(n) n("Tabir").InnerText = h.txtTabir.Text)
            ' The XML stores ghazal lines split by LF, while the box uses vbNewLine, so LF is
            ' replaced before comparing. The Contains check makes sure more than one line is
            ' shown.
            Assert.Equal(Fal("Ghazal").InnerText.Replace(vbLf, vbNewLine), h.txtGhazal.Text)
            Assert.Contains(vbNewLine, h.txtGhazal.Text)
        Finally
            BargashtAzSafheye1()
        End Try
    End Sub
End Class
