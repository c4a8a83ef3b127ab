' The rules the update page rests on: what the catalogue lists, where downloads go, and what an
' unreachable server shows. Each test works in a temporary install folder.
Public Class BeRoozResanRulesTests

    ''' <summary>
    ''' A temporary install folder holding KetabKhaneh\Names(0).xml... and Test\Names(1).xml...
    ''' </summary>
    Private Function NasbMovaghat(ByVal Ketabha() As String, ByVal Azmoonha() As String) As String
        Dim p As String = PooshehMovaghat()
        For Each Nam As String In Ketabha
            IO.Directory.CreateDirectory(p & "/KetabKhaneh")
            IO.File.WriteAllText(p & "/KetabKhaneh/" & Nam & ".xml", "<" & Nam & "/>")
        Next
        For Each Nam As String In Azmoonha
            IO.Directory.CreateDirectory(p & "/Test")
            IO.File.WriteAllText(p & "/Test/" & Nam & ".xml", "<" & Nam & "/>")
        Next
        Return p
    End Function

    Private Function Namha(ByVal Poosheh As String) As String()
        Return IO.Directory.GetFileSystemEntries(Poosheh).Select(Function(p) IO.Path.GetFileName(p)).OrderBy(Function(p) p, StringComparer.Ordinal).ToArray()
    End Function

    <Fact>
    Public Sub CatalogueListsOnlyMissingNamesInsideTheirFolderAndSavesThere()
        Dim f As frmMain = FormAsly()
        Dim Asl As String = MahlNasbBarnameh
        Dim Nasb As String = NasbMovaghat({"CheraghKhamoosh", "LivanAb"}, {"Khab"})
        ' Served by the stand-in: the catalogue and a file behind each link, the escaping ones too.
        Dim www As String = PooshehMovaghat()
        Dim Ketabha() As String = {"CheraghKhamoosh", "Cheragh", "..\Birun", "Zir\Dastan", "Zir/Dastan2", "Taze"}
        Dim Azmoonha() As String = {"Khab", "..\KetabKhaneh\Ghalat", "Ghaza"}
        Dim Fehrest As New Text.StringBuilder("<LastSSL><Ketab><Info><Tedad>" & Ketabha.Length & "</Tedad></Info>")
        For i As Integer = 0 To Ketabha.Length - 1
            Fehrest.Append("<Ketab" & (i + 1) & "><NamFarsi>K" & i & "</NamFarsi><NamLatin>" & Ketabha(i) & "</NamLatin><Link>http://quasatro.example/k" & i & ".xml</Link><Size>1</Size></Ketab" & (i + 1) & ">")
            IO.File.WriteAllText(www & "/k" & i & ".xml", "<k/>")
        Next
        Fehrest.Append("</Ketab><Azmoon><Info><Tedad>" & Azmoonha.Length & "</Tedad></Info>")
        For i As Integer = 0 To Azmoonha.Length - 1
            Fehrest.Append("<Azmoon" & (i + 1) & "><NamFarsi>A" & i & "</NamFarsi><NamLatin>" & Azmoonha(i) & "</NamLatin><Link>http://quasatro.example/a" & i & ".xml</Link><Size>1</Size></Azmoon" & (i + 1) & ">")
            IO.File.WriteAllText(www & "/a" & i & ".xml", "<a/>")
        Next
        Fehrest.Append("</Azmoon></LastSSL>")
        ' Taze's file is missing on the server: its download fails.
        IO.File.Delete(www & "/k5.xml")
        IO.Directory.CreateDirectory(www & "/MyFiles/SSL")
        IO.File.WriteAllText(www & "/MyFiles/SSL/LastSSL.xml", Fehrest.ToString())
        Dim Server As Process = Nothing
        Try
            Server = ShoroServer(www)
            MahlNasbBarnameh = Nasb
            Klik(f.picSalamat)
            f.Darbareh1.btnBeRoozResany.PerformClick()
            f.BeRoozResanySSL1.DaryaftFileBeRoozResany1.btnDaryaftUpdate.PerformClick()
            Dim b As BeRoozResan = f.BeRoozResanySSL1.BeRoozResan1
            ' Present names are left out, but not a name that only starts like one.
            Assert.Equal({"K1", "K5", "A2"}, b.lstUpdate.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal("داستان کوتاه(2)", b.lstUpdate.Groups(0).Header)
            Assert.Equal("آزمون های روانشناسی(1)", b.lstUpdate.Groups(1).Header)

            For Each Item As ListViewItem In b.lstUpdate.Items
                Item.Checked = True
            Next
            b.btnDaryaft.PerformClick()
            Sabr(Function() b.btnDaryaft.Enabled, 30)
            ' The failed one stays listed and stops the rest, and the page says so; unchecked, the
            ' rest go on.
            Assert.Equal({"K5", "A2"}, b.lstUpdate.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal("از برقراری ارتباط خود اطمینان حاصل کنید . مجددا سعی نمایید ...", b.lblEtlaatFileDaryafty.Text)
            b.lstUpdate.Items(0).Checked = False
            b.btnDaryaft.PerformClick()
            Sabr(Function() b.btnDaryaft.Enabled, 30)
            Assert.Equal({"K5"}, b.lstUpdate.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal("دریافت بروز رسانی های انتخاب شده به پایان رسید . ", b.lblEtlaatFileDaryafty.Text)
            ' Each is saved in its own folder and nowhere else; the failed one leaves no file behind
            ' that would later count as present.
            Assert.Equal({"Cheragh.xml", "CheraghKhamoosh.xml", "LivanAb.xml"}, Namha(Nasb & "/KetabKhaneh"))
            Assert.Equal({"Ghaza.xml", "Khab.xml"}, Namha(Nasb & "/Test"))
            Assert.Equal({"KetabKhaneh", "LastSSL.xml", "Test"}, Namha(Nasb))
        Finally
            MahlNasbBarnameh = Asl
            If Server IsNot Nothing Then TamamServer(Server)
            f.btnSafhehyNokhost.PerformClick()
            IO.Directory.Delete(Nasb, True)
            IO.Directory.Delete(www, True)
        End Try
    End Sub

    <Fact>
    Public Sub UnreachableServerShowsTheConnectionLineAndAllowsRetry()
        Dim f As frmMain = FormAsly()
        Dim Asl As String = MahlNasbBarnameh
        Dim Nasb As String = NasbMovaghat({"LivanAb"}, {"Khab"})
        IO.File.WriteAllText(Nasb & "/LastSSL.xml", "<LastSSL/>")
        ' Nothing listens on a port just freed.
        TanzimProxy(PortAzad())
        Try
            f.btnSafhehyNokhost.PerformClick()
            f.SafhehyNokhost1.Btn3.PerformClick()
            MahlNasbBarnameh = Nasb
            f.Saheye31.EntekhabAzmoonRavanShenasy1.btnAzmoonhayBishtar.PerformClick()
            Dim Safheh As DaryaftFileBeRoozResany = f.BeRoozResanySSL1.DaryaftFileBeRoozResany1
            Assert.True(Safheh.Visible)
            Assert.Equal("1", Safheh.lblTedadKetab.Text)
            Safheh.btnDaryaftUpdate.PerformClick()
            Assert.Equal("از برقراری ارتباط خود اطمینان حاصل کنید . مجددا سعی نمایید ...", Safheh.lblInfo.Text)
            Assert.True(Safheh.btnDaryaftUpdate.Enabled)
            Assert.True(Safheh.Visible)
            Assert.False(f.BeRoozResanySSL1.BeRoozResan1.Visible)
            ' The old catalogue is gone, so it cannot be listed as if it were new.
            Assert.False(IO.File.Exists(Nasb & "/LastSSL.xml"))
        Finally
            BargardandanProxy()
            MahlNasbBarnameh = Asl
            f.btnSafhehyNokhost.PerformClick()
            IO.Directory.Delete(Nasb, True)
        End Try
    End Sub
End Class
