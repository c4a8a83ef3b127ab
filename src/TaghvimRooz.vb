''' <summary>
''' Fills the poem label, the Gregorian and Hijri date labels and the event label for the day
''' selected in TaghvimMahaneh1. A poem is read from purepoem.xml as four lines, M1 to M4, and its
''' number is kept in lblSher.Tag. The two arrow handlers step that number back and forth and wrap
''' around between 1 and 315. For the date, the Shamsi date is converted to Gregorian and Hijri, and
''' each calendar gives a month key and a month-plus-day key that GetRokhdad looks up in
''' Rokhdadha.xml. AmadehSazi runs both parts once, and the TaghirTarikh event reruns only the date
''' part.
''' </summary>
Public Class TaghvimRooz
    Private ShamsiDate As New System.Globalization.PersianCalendar()

    ''' <summary>
    ''' Loads a random poem, then the date labels and events for the current selection; the two
    ''' steps read different XML files and share no variables.
    ''' </summary>
    Public Sub AmadehSazi()
        AvardanSher()
        JamAvaryEtlaatBarayRokhdad()
    End Sub

    Private Sub AvardanSher()
        Dim rndDriver As Random = New Random()
        ' Random.Next excludes its upper bound, so the starting poem is 1 to 314; number 315 is
        ' reached only through the arrow buttons.
        Dim ShomarehSher As Integer = rndDriver.Next(1, 315)
        ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\purepoem.xml")
        ' The hyphens are removed from each of the four nodes under purepoemN, and the nodes are
        ' joined by a newline, a line holding one space and another newline, so the lines appear
        ' spaced apart. For N = 42 the paths are /purepoem/purepoem42/M1 through /M4.
        lblSher.Text = Replace(ReadXML.ReadNode("/purepoem/purepoem" & ShomarehSher & "/M1"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & ShomarehSher & "/M2"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & ShomarehSher & "/M3"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & ShomarehSher & "/M4"), "-", "")
        ' Tag is the only record of which poem is showing; both arrow handlers read it and update
        ' it.
        lblSher.Tag = ShomarehSher
    End Sub

    Private Sub JamAvaryEtlaatBarayRokhdad()

        'Namayesh Tarikh Shamsy
        Dim NamMahShamsi As Object = Nothing
        ' The month-name variables stay Nothing when a month number falls outside 1 to 12, and
        ' concatenation treats Nothing as empty, so the day key then becomes just the day number.
        Dim NamMahMiladi As Object = Nothing
        Dim NamMahGhamary As String = Nothing
        ' Maps the selected Shamsi month number to the lowercase element name that Rokhdadha.xml
        ' uses for that month.
        Select Case TaghvimMahaneh1.MahEntekhaby
            Case 1
                NamMahShamsi = "farvardin"
            Case 2
                NamMahShamsi = "ordibehesht"
            Case 3
                NamMahShamsi = "khordad"
            Case 4
                NamMahShamsi = "tir"
            Case 5
                NamMahShamsi = "mordad"
            Case 6
                NamMahShamsi = "shahrivar"
            Case 7
                NamMahShamsi = "mehr"
            Case 8
                NamMahShamsi = "aban"
            Case 9
                NamMahShamsi = "azar"
            Case 10
                NamMahShamsi = "dey"
            Case 11
                NamMahShamsi = "bahman"
            Case 12
                NamMahShamsi = "esfand"
        End Select
        ' The day key is the month name followed by the day with no separator, so month 7, day 15
        ' gives mehr15, which GetRokhdad uses as the child element under mehr.
        Dim RoozShamsi As String = (NamMahShamsi & (TaghvimMahaneh1.RoozEntekhaby))

        'Namayesh Tarikh Miladi
        Dim MahMiladi As String = DateConvertor.ShamsiToMiladi(TaghvimMahaneh1.SalEntekhaby, TaghvimMahaneh1.MahEntekhaby, TaghvimMahaneh1.RoozEntekhaby, DateConvertor.TypeKhoroji.Mah)
        ' MahMiladi holds the Gregorian month number as text; Select Case converts it for
        ' comparison with the integer cases.
        Select Case MahMiladi
            Case 1
                NamMahMiladi = "jan"
            Case 2
                NamMahMiladi = "feb"
            Case 3
                NamMahMiladi = "mar"
            Case 4
                NamMahMiladi = "apr"
            Case 5
                NamMahMiladi = "may"
            Case 6
                NamMahMiladi = "jun"
            Case 7
                NamMahMiladi = "jul"
            Case 8
                NamMahMiladi = "aug"
            Case 9
                NamMahMiladi = "sep"
            Case 10
                NamMahMiladi = "oct"
            Case 11
                NamMahMiladi = "nov"
            Case 12
                NamMahMiladi = "dec"
        End Select
        ' The visible Gregorian label uses the ChandomNamMahSal4 format, separate from the lookup
        ' keys; the conversion is called once each for the month, the label and the day.
        lblTarikhMilady.Text = DateConvertor.ShamsiToMiladi(TaghvimMahaneh1.SalEntekhaby, TaghvimMahaneh1.MahEntekhaby,
                                                            TaghvimMahaneh1.RoozEntekhaby,
                                                            DateConvertor.TypeKhoroji.ChandomNamMahSal4)
        ' Same key scheme as the Shamsi side: if the month is 10 and Rooz returns 7, the key is
        ' oct7.
        Dim RoozMiladi As String = (NamMahMiladi & DateConvertor.ShamsiToMiladi(TaghvimMahaneh1.SalEntekhaby,
                                                                                 TaghvimMahaneh1.MahEntekhaby,
                                                                                 TaghvimMahaneh1.RoozEntekhaby,
                                                                                 DateConvertor.TypeKhoroji.Rooz))

        'Namayesh Tarikh Ghamary

        Dim RoozGhamary As String
        ' The XML route is taken when the setting is True and a file named Taghvim plus the
        ' selected year plus .xml exists under MahlNasbBarnameh; otherwise ShamsiToHejri is used
        ' with AdjustHijriDate. And does not short-circuit, so the file check runs even when the
        ' setting is off.
        If My.Settings.TarikhBaEstefadehAzFileXML = True And
           My.Computer.FileSystem.FileExists(MotghayrhayEshteraky.MahlNasbBarnameh & "\Taghvim" &
                                             TaghvimMahaneh1.SalEntekhaby & ".xml") = True Then
            ' These start at zero and are passed to ShamsiBeGhamryXMl; the year, month and day
            ' used below are whatever they hold after that call.
            Dim GhS As Integer = 0
            Dim GhM As Integer = 0
            Dim GhR As Integer = 0
            DateConvertor.ShamsiBeGhamryXMl(TaghvimMahaneh1.SalEntekhaby, TaghvimMahaneh1.MahEntekhaby,
                                            TaghvimMahaneh1.RoozEntekhaby, GhS, GhM, GhR)
            Select Case GhM
                Case 1
                    NamMahGhamary = "moharam"
                Case 2
                    NamMahGhamary = "safar"
                Case 3
                    NamMahGhamary = "rabia"
                Case 4
                    NamMahGhamary = "rabis"
                Case 5
                    NamMahGhamary = "jama"
                Case 6
                    NamMahGhamary = "jams"
                Case 7
                    NamMahGhamary = "rajab"
                Case 8
                    NamMahGhamary = "shaban"
                Case 9
                    NamMahGhamary = "ramazan"
                Case 10
                    NamMahGhamary = "shaval"
                Case 11
                    NamMahGhamary = "zelgh"
                Case 12
                    NamMahGhamary = "zelhaj"
            End Select
            ' The label is the day, the name from NamMahHijri for GhM, and the year, separated by
            ' spaces.
            lblTarikhGhamary.Text = GhR & " " & DateConvertor.NamMahHijri(GhM) & " " & GhS
            ' The key takes the integer day directly, so GhM 9 with GhR 5 gives ramazan5.
            RoozGhamary = NamMahGhamary & GhR
        Else
            Dim MahGhamary As String
            MahGhamary = DateConvertor.ShamsiToHejri(TaghvimMahaneh1.SalEntekhaby, TaghvimMahaneh1.MahEntekhaby,
                                                  TaghvimMahaneh1.RoozEntekhaby, MotghayrhayEshteraky.AdjustHijriDate,
                                                  DateConvertor.TypeKhoroji.Mah)
            ' MahGhamary is text compared against integer cases, as in the Gregorian block; this
            ' list must match the one in the XML branch so both routes produce the same keys.
            Select Case MahGhamary
                Case 1
                    NamMahGhamary = "moharam"
                Case 2
                    NamMahGhamary = "safar"
                Case 3
                    NamMahGhamary = "rabia"
                Case 4
                    NamMahGhamary = "rabis"
                Case 5
                    NamMahGhamary = "jama"
                Case 6
                    NamMahGhamary = "jams"
                Case 7
                    NamMahGhamary = "rajab"
                Case 8
                    NamMahGhamary = "shaban"
                Case 9
                    NamMahGhamary = "ramazan"
                Case 10
                    NamMahGhamary = "shaval"
                Case 11
                    NamMahGhamary = "zelgh"
                Case 12
                    NamMahGhamary = "zelhaj"
            End Select
            lblTarikhGhamary.Text = DateConvertor.ShamsiToHejri(TaghvimMahaneh1.SalEntekhaby, TaghvimMahaneh1.MahEntekhaby,
                                                            TaghvimMahaneh1.RoozEntekhaby,
                                                            MotghayrhayEshteraky.AdjustHijriDate,
                                                            DateConvertor.TypeKhoroji.ChandomNamMahSal4)
            ' Builds the key the same way as the XML branch, but from the converter's Rooz output
            ' string.
            RoozGhamary = NamMahGhamary & DateConvertor.ShamsiToHejri(TaghvimMahaneh1.SalEntekhaby, TaghvimMahaneh1.MahEntekhaby,
                                                                TaghvimMahaneh1.RoozEntekhaby,
                                                                MotghayrhayEshteraky.AdjustHijriDate,
                                                                DateConvertor.TypeKhoroji.Rooz)

        End If

        ' Namayesh Rokhdad
        lblRokhdad.Text = GetRokhdad(NamMahShamsi, RoozShamsi, NamMahMiladi, RoozMiladi, NamMahGhamary, RoozGhamary)

    End Sub

    ''' <summary>
    ''' Reads /Rokhdad/&lt;month&gt;/&lt;day key&gt;/koli once per calendar, for example
    ''' /Rokhdad/mehr/mehr15/koli. The fixed Persian message is returned only when all three reads
    ''' compare equal to an empty string. Otherwise the texts are joined with single spaces in
    ''' Shamsi, Hijri, Gregorian order, so an empty one leaves a doubled space.
    ''' </summary>
    Private Function GetRokhdad(ByVal NamMahShamsi As String, ByVal RoozShamsi As String, ByVal NamMahMiladi As String, ByVal RoozMiladi As String, ByVal NamMahGhamary As String, ByVal RoozGhamary As String) As String
        ' This replaces the poem file as the opened document, which is why the arrow handlers
        ' reopen purepoem.xml before reading.
        ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\Rokhdadha.xml")
        Dim RkhdR As Object = Nothing
        Dim RkhdM As Object = Nothing
        Dim RkhdGh As String = Nothing
        RkhdR = ReadXML.ReadNode("/Rokhdad/" & NamMahShamsi & "/" & RoozShamsi & "/" & "koli")
        RkhdM = ReadXML.ReadNode("/Rokhdad/" & NamMahMiladi & "/" & RoozMiladi & "/" & "koli")
        RkhdGh = ReadXML.ReadNode("/Rokhdad/" & NamMahGhamary & "/" & RoozGhamary & "/" & "koli")

        If RkhdR = "" And RkhdM = "" And RkhdGh = "" Then
            Return "هیچ رخدادی برای این روز ثبت نشده است"
        Else
            Return RkhdR & " " & RkhdGh & " " & RkhdM
        End If
    End Function


    ''' <summary>
    ''' Recomputes only the date labels and events; the poem shown stays as it is.
    ''' </summary>
    Private Sub TaghvimMahaneh1_TaghirTarikh(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaghvimMahaneh1.TaghirTarikh
        JamAvaryEtlaatBarayRokhdad()
    End Sub


    ''' <summary>
    ''' Steps to the previous poem and wraps from 1 to 315. ReadNode is given no file, and
    ''' GetRokhdad may have opened Rokhdadha.xml since the last poem read, so purepoem.xml is opened
    ''' again first.
    ''' </summary>
    Private Sub picSherRast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSherRast.Click
        ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\purepoem.xml")
        If lblSher.Tag = 1 Then
            lblSher.Text = Replace(ReadXML.ReadNode("/purepoem/purepoem315/M1"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem315/M2"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem315/M3"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem315/M4"), "-", "")
            lblSher.Tag = 315
        Else
            ' Tag is an Object, so Tag - 1 is evaluated at run time; with Tag 37 the four paths
            ' name purepoem36, and Tag then becomes 36.
            lblSher.Text = Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag - 1 & "/M1"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag - 1 & "/M2"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag - 1 & "/M3"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag - 1 & "/M4"), "-", "")
            lblSher.Tag -= 1
        End If
    End Sub

    Private Sub picSherRast_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles picSherRast.MouseLeave
        picSherRast.Image = My.Resources.btnSherRast1
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer is over the image and sets the highlighted
    ''' picture each time; MouseLeave puts the normal one back.
    ''' </summary>
    Private Sub picSherRast_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picSherRast.MouseMove
        picSherRast.Image = My.Resources.btnSherRast2
    End Sub


    ''' <summary>
    ''' Mirrors picSherRast_Click: it steps forward, wraps from 315 to 1 and reopens purepoem.xml
    ''' first for the same reason.
    ''' </summary>
    Private Sub picChap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picChap.Click
        ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\purepoem.xml")
        If lblSher.Tag = 315 Then
            lblSher.Text = Replace(ReadXML.ReadNode("/purepoem/purepoem1/M1"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem1/M2"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem1/M3"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem1/M4"), "-", "")
            lblSher.Tag = 1
        Else
            ' With Tag 314 this reads purepoem315 and sets Tag to 315, so the next click takes the
            ' wrap branch.
            lblSher.Text = Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag + 1 & "/M1"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag + 1 & "/M2"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag + 1 & "/M3"), "-", "") & vbNewLine & " " & vbNewLine & Replace(ReadXML.ReadNode("/purepoem/purepoem" & lblSher.Tag + 1 & "/M4"), "-", "")
            lblSher.Tag += 1
        End If
    End Sub

    Private Sub picChap_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles picChap.MouseLeave
        picChap.Image = My.Resources.btnSherChap1
    End Sub

    ''' <summary>
    ''' Same hover swap as for picSherRast, using the btnSherChap images.
    ''' </summary>
    Private Sub picChap_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picChap.MouseMove
        picChap.Image = My.Resources.btnSherChap2
    End Sub

End Class
