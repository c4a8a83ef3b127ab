' The rules the day calendar rests on: date conversion, the yearly lunar table, the event keys,
' month stepping and poem wrapping. Dates are real: 1405/1/1 is 21 March 2026, 1 Muharram 1447
' was 26 June 2025 (5 Tir 1404), Ashura 1447 was 5 July 2025 (14 Tir 1404), Eid al-Ghadir 1447
' is 4 June 2026 (14 Khordad 1405).
Public Class TaghvimRulesTests
    <Fact>
    Public Sub DateConvertorGivesKnownGregorianAndHijriDatesWithAdjustment()
        Assert.Equal("2026/3/21", DateConvertor.ShamsiToMiladi(1405, 1, 1))
        Assert.Equal("2025/3/20", DateConvertor.ShamsiToMiladi(1403, 12, 30))
        Assert.Equal("4 ژوئن 2026", DateConvertor.ShamsiToMiladi(1405, 3, 14, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        Assert.Equal("1447/1/1", DateConvertor.ShamsiToHejri(1404, 4, 5))
        Assert.Equal("10 محرم 1447", DateConvertor.ShamsiToHejri(1404, 4, 14, 0, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        ' The adjustment moves the lunar day: a day later with +1, a day earlier with -1.
        Assert.Equal("1447/1/1", DateConvertor.ShamsiToHejri(1404, 4, 4, 1))
        Assert.Equal("1447/1/1", DateConvertor.ShamsiToHejri(1404, 4, 6, -1))
        ' Outside -2..2 the adjustment is dropped, not the date.
        Assert.Equal("1447/1/1", DateConvertor.ShamsiToHejri(1404, 4, 5, 3))
    End Sub

    <Fact>
    Public Sub ShamsiBeGhamryXMlReadsBothLunarRangesOfAMonth()
        Dim Sal, Mah, Rooz As Integer
        ' Farvardin 1405: days 1-28 are Shawwal from its 2nd, 29-31 are Dhu al-Qadah from its 1st.
        DateConvertor.ShamsiBeGhamryXMl(1405, 1, 1, Sal, Mah, Rooz)
        Assert.Equal({1447, 10, 2}, {Sal, Mah, Rooz})
        DateConvertor.ShamsiBeGhamryXMl(1405, 1, 28, Sal, Mah, Rooz)
        Assert.Equal({1447, 10, 29}, {Sal, Mah, Rooz})
        DateConvertor.ShamsiBeGhamryXMl(1405, 1, 29, Sal, Mah, Rooz)
        Assert.Equal({1447, 11, 1}, {Sal, Mah, Rooz})
        DateConvertor.ShamsiBeGhamryXMl(1405, 1, 31, Sal, Mah, Rooz)
        Assert.Equal({1447, 11, 3}, {Sal, Mah, Rooz})
        ' Khordad 1405: the second range starts the lunar year 1448.
        DateConvertor.ShamsiBeGhamryXMl(1405, 3, 26, Sal, Mah, Rooz)
        Assert.Equal({1448, 1, 1}, {Sal, Mah, Rooz})
    End Sub

    <Fact>
    Public Sub TaghvimRoozEventKeysInThreeCalendarsAndBothHijriModes()
        Dim Tanzimha = Global.SalnamehSalamat.My.MySettings.Default
        Dim BaFile As Boolean = Tanzimha.TarikhBaEstefadehAzFileXML
        Dim Tatbigh As Integer = MotghayrhayEshteraky.AdjustHijriDate
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            Dim r As TaghvimRooz = s.TaghvimRooz1
            BoroBeMah(r.TaghvimMahaneh1, 1405, 3)
            ' Yearly file: 14 Khordad is 18 Dhu al-Hijjah, Persian and Hijri events, Persian first.
            Tanzimha.TarikhBaEstefadehAzFileXML = True
            KlikRooz(r.TaghvimMahaneh1, 14)
            Assert.Equal("4 ژوئن 2026", r.lblTarikhMilady.Text)
            Assert.Equal("18 ذیحجه 1447", r.lblTarikhGhamary.Text)
            Assert.Equal("رحلت امام خمینی (ره) عید غدیر خم ", r.lblRokhdad.Text)
            ' 15 Khordad is 5 June: Persian and Gregorian events.
            KlikRooz(r.TaghvimMahaneh1, 15)
            Assert.Equal("قیام پانزده خرداد  روز جهانی محیط زیست", r.lblRokhdad.Text)
            KlikRooz(r.TaghvimMahaneh1, 16)
            Assert.Equal("هیچ رخدادی برای این روز ثبت نشده است", r.lblRokhdad.Text)
            ' Calculated calendar: a day later without adjustment, so no Hijri event; -1 brings it.
            Tanzimha.TarikhBaEstefadehAzFileXML = False
            MotghayrhayEshteraky.AdjustHijriDate = 0
            KlikRooz(r.TaghvimMahaneh1, 14)
            Assert.Equal("19 ذیحجه 1447", r.lblTarikhGhamary.Text)
            Assert.Equal("رحلت امام خمینی (ره)  ", r.lblRokhdad.Text)
            MotghayrhayEshteraky.AdjustHijriDate = -1
            KlikRooz(r.TaghvimMahaneh1, 14)
            Assert.Equal("18 ذیحجه 1447", r.lblTarikhGhamary.Text)
            Assert.Equal("رحلت امام خمینی (ره) عید غدیر خم ", r.lblRokhdad.Text)
        Finally
            Tanzimha.TarikhBaEstefadehAzFileXML = BaFile
            MotghayrhayEshteraky.AdjustHijriDate = Tatbigh
            BargashtAzSafheye1()
        End Try
    End Sub

    <Fact>
    Public Sub TaghvimMahanehStepsAcrossYearBoundaryAndClampsDay()
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            Dim r As TaghvimRooz = s.TaghvimRooz1
            Dim m As TaghvimMahaneh = r.TaghvimMahaneh1
            BoroBeMah(m, 1405, 1)
            KlikRooz(m, 31)
            ' Back from Farvardin 1405 is Esfand 1404, which has 29 days.
            Klik(m.lblMahGhabl)
            Assert.Equal({1404, 12, 29}, {m.SalEntekhaby, m.MahEntekhaby, m.RoozEntekhaby})
            Assert.Equal("اسفند 1404", m.lblNamMah.Text)
            Assert.Equal("20 مارس 2026", r.lblTarikhMilady.Text)
            ' A day the month lacks is ignored.
            m.EntekhabRooz(30)
            Assert.Equal(29, m.RoozEntekhaby)
            ' Forward into the new year keeps the clamped day.
            Klik(m.lblMahBaad)
            Assert.Equal({1405, 1, 29}, {m.SalEntekhaby, m.MahEntekhaby, m.RoozEntekhaby})
            Assert.Equal("فروردین 1405", m.lblNamMah.Text)
            Assert.Equal("18 آوریل 2026", r.lblTarikhMilady.Text)
        Finally
            BargashtAzSafheye1()
        End Try
    End Sub

    <Fact>
    Public Sub PoemArrowsWrapAtOneAnd315()
        Dim s As Safheye1 = BazKardanSafheye1()
        Try
            Dim r As TaghvimRooz = s.TaghvimRooz1
            For I As Integer = 1 To 314
                If CInt(r.lblSher.Tag) = 1 Then Exit For
                Klik(r.picSherRast)
            Next
            Assert.Equal(1, CInt(r.lblSher.Tag))
            Assert.Equal(SherFile(1), r.lblSher.Text)
            Klik(r.picSherRast)
            Assert.Equal(315, CInt(r.lblSher.Tag))
            Assert.Equal(SherFile(315), r.lblSher.Text)
            Klik(r.picChap)
            Assert.Equal(1, CInt(r.lblSher.Tag))
            Assert.Equal(SherFile(1), r.lblSher.Text)
        Finally
            BargashtAzSafheye1()
        End Try
    End Sub
End Class
