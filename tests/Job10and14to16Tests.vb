Imports SettingsAsly = SalnamehSalamat.My.MySettings

' Jobs 10 settings, 14 about, 15 update and 16 window, driven through frmMain's own buttons.
Public Class Job10and14to16Tests

    <Fact>
    Public Sub SettingsAreSavedReturnHomeAndReload()
        Dim f As frmMain = FormAsly()
        ' SettingsAsly is the alias for My.MySettings, and Default is the shared instance the
        ' pages read and write.
        Dim s As SettingsAsly = SettingsAsly.Default
        ' Snapshot by position: indexes 0 to 6 are stored settings, 7 and 8 are the runtime values
        ' AdjustHijriDate and PakhshESeda, and 9 is the form's TopMost. Finally writes them back
        ' by the same indexes.
        Dim Ghably() As Object = {s.PakhshSedad, s.OnTop, s.TarikhBaEstefadehAzFileXML, s.EkhtelafTarikhHijriGhamary, s.EstefadehAzAksBarayBackMaghaleh, s.ColorBackMaghaleh, s.NamyeshManba, AdjustHijriDate, PakhshESeda, f.TopMost}
        Try
            ' A known starting state: computed dates (rBtnGharadady), a lunar offset of 0, and "0"
            ' for the article background, so the image option starts unchecked.
            s.TarikhBaEstefadehAzFileXML = False : s.EkhtelafTarikhHijriGhamary = 0 : s.EstefadehAzAksBarayBackMaghaleh = "0"
            f.SafhehyNokhost1.btnTanzimat.PerformClick()
            Dim t As Tanzimat = f.Tanzimat1
            Assert.True(t.Visible)
            Assert.True(t.rBtnGharadady.Checked)
            Assert.Equal(5, t.cboTatbigh.Items.Count)
            ' With an offset of 0 the combo sits at index 2, and choosing index 3 later gives
            ' offset 1, so the offset seen is the index minus 2.
            Assert.Equal(2, t.cboTatbigh.SelectedIndex)
            ' Each option is flipped from its stored value, so the test changes it whatever the
            ' starting values were.
            t.chPakhshSeda.Checked = Not CBool(Ghably(0))
            t.chOnTop.Checked = Not CBool(Ghably(1))
            t.cboTatbigh.SelectedIndex = 3
            ' Choosing the image option fills the address with BackMaghaleha.jpg from the install
            ' folder.
            t.rBtnAks.Checked = True
            Assert.Equal(MahlNasbBarnameh & "\BackMaghaleha.jpg", t.txtAddressAks.Text)
            t.chManba.Checked = Not CBool(Ghably(6))
            ' Saving closes the settings page and returns home.
            t.btnZakhirehTanzimat.PerformClick()

            Assert.False(t.Visible)
            Assert.True(f.SafhehyNokhost1.Visible)
            ' The new values are already applied at runtime, before anything is reloaded.
            Assert.Equal(1, AdjustHijriDate)
            Assert.Equal(Not CBool(Ghably(0)), PakhshESeda)
            Assert.Equal(Not CBool(Ghably(1)), f.TopMost)
            ' Reload discards the in-memory values and reads the stored ones, which shows the
            ' values were written and not only held.
            s.Reload()
            Assert.Equal(Not CBool(Ghably(0)), s.PakhshSedad)
            Assert.Equal(Not CBool(Ghably(1)), s.OnTop)
            Assert.False(s.TarikhBaEstefadehAzFileXML)
            Assert.Equal(1, s.EkhtelafTarikhHijriGhamary)
            Assert.Equal(MahlNasbBarnameh & "\BackMaghaleha.jpg", s.EstefadehAzAksBarayBackMaghaleh)
            Assert.Equal(Not CBool(Ghably(6)), s.NamyeshManba)

            ' Opened again, the page shows what was saved.
            f.SafhehyNokhost1.btnTanzimat.PerformClick()
            Assert.Equal(Not CBool(Ghably(0)), t.chPakhshSeda.Checked)
            Assert.Equal(Not CBool(Ghably(1)), t.chOnTop.Checked)
            Assert.Equal(3, t.cboTatbigh.SelectedIndex)
            Assert.True(t.rBtnAks.Checked)
            Assert.Equal(MahlNasbBarnameh & "\BackMaghaleha.jpg", t.txtAddressAks.Text)
            Assert.Equal(Not CBool(Ghably(6)), t.chManba.Checked)
        Finally
            ' Puts every snapshot value back by index, then Save stores them.
            s.PakhshSedad = Ghably(0) : s.OnTop = Ghably(1) : s.TarikhBaEstefadehAzFileXML = Ghably(2)
            s.EkhtelafTarikhHijriGhamary = Ghably(3) : s.EstefadehAzAksBarayBackMaghaleh = Ghably(4)
            s.ColorBackMaghaleh = Ghably(5) : s.NamyeshManba = Ghably(6)
            s.Save()
            AdjustHijriDate = Ghably(7) : PakhshESeda = Ghably(8) : f.TopMost = Ghably(9)
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub AboutPageScrollsSourcesAndHomeStopsThem()
        Dim f As frmMain = FormAsly()
        Try
            ' picSalamat opens the about page, whose animation timer must be running.
            Klik(f.picSalamat)
            Dim d As Darbareh = f.Darbareh1
            Assert.True(d.Visible)
            Assert.True(d.tmrAnimate.Enabled)
            Dim Aval As Integer = d.lblManba.Top
            ' Sabr polls for up to 5 seconds until the sources label has moved up by at least 3
            ' pixels.
            Sabr(Function() d.lblManba.Top <= Aval - 3, 5)
            Assert.True(d.lblManba.Top <= Aval - 3, "the sources did not scroll")
            ' The site link reaches a browser: xdg-open runs BROWSER, here a script keeping the URL.
            Dim Neshani As String = IO.Path.GetTempFileName()
            Dim Morurgar As String = Neshani & ".sh"
            ' The script writes its first argument, the URL, into that file.
            IO.File.WriteAllText(Morurgar, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Neshani & vbLf)
            ' Waits for chmod to finish so the script can be run before the link is clicked.
            Process.Start("chmod", "+x " & Morurgar).WaitForExit()
            Environment.SetEnvironmentVariable("BROWSER", Morurgar)
            Try
                ' OnLinkClicked is protected, so it is called by reflection with the label's first
                ' link, raising LinkClicked as a user's click does.
                GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d.llblSite, {New LinkLabelLinkClickedEventArgs(d.llblSite.Links(0))})
                ' The browser script runs in another process, so the test waits up to 5 seconds
                ' for the file to be filled.
                Sabr(Function() IO.File.ReadAllText(Neshani) <> "", 5)
                Assert.Equal("http://www.vendor-site.example/", IO.File.ReadAllText(Neshani).Trim())
            Finally
                ' Clears BROWSER and deletes both files whether or not the asserts passed.
                Environment.SetEnvironmentVariable("BROWSER", Nothing)
                IO.File.Delete(Neshani)
                IO.File.Delete(Morurgar)
            End Try
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
        ' Going home must stop the about page's animation timer.
        Assert.False(f.Darbareh1.tmrAnimate.Enabled)
    End Sub

    <Fact>
    Public Sub UpdateListsDownloadsAndCountsNewStoryAndTest()
        Dim f As frmMain = FormAsly()
        ' The real folder is kept, and its stories, tests and details.xml are copied to a
        ' temporary folder. MahlNasbBarnameh then points there, so downloads land only in the
        ' copy.
        Dim Asl As String = MahlNasbBarnameh
        Dim Movaghat As String = PooshehMovaghat()
        My.Computer.FileSystem.CopyDirectory(Asl & "\KetabKhaneh", Movaghat & "\KetabKhaneh")
        My.Computer.FileSystem.CopyDirectory(Asl & "\Test", Movaghat & "\Test")
        My.Computer.FileSystem.CopyFile(Asl & "\details.xml", Movaghat & "\details.xml")
        Dim Server As Process = Nothing
        Try
            ' Nothing makes the server use its own www folder. ShoroServer also points the proxy
            ' at it.
            Server = ShoroServer(Nothing)
            MahlNasbBarnameh = Movaghat
            Klik(f.picSalamat)
            f.Darbareh1.btnBeRoozResany.PerformClick()
            Dim Safheh As DaryaftFileBeRoozResany = f.BeRoozResanySSL1.DaryaftFileBeRoozResany1
            Assert.True(Safheh.Visible)
            ' The copied folders hold three stories and two tests.
            Assert.Equal("3", Safheh.lblTedadKetab.Text)
            Assert.Equal("2", Safheh.lblTedadAzmoon.Text)

            Safheh.btnDaryaftUpdate.PerformClick()
            Dim b As BeRoozResan = f.BeRoozResanySSL1.BeRoozResan1
            Assert.True(b.Visible)
            ' The server offers these two updates, in this order.
            Assert.Equal({"نان و پنیر صبح", "عادت‌های غذایی"}, b.lstUpdate.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            For Each Item As ListViewItem In b.lstUpdate.Items
                Item.Checked = True
            Next
            b.btnDaryaft.PerformClick()
            ' The download button stays disabled while it works, so Sabr waits up to 30 seconds
            ' for it to be enabled again.
            Assert.False(b.btnDaryaft.Enabled)
            Sabr(Function() b.btnDaryaft.Enabled, 30)
            Assert.Equal("دریافت بروز رسانی های انتخاب شده به پایان رسید . ", b.lblEtlaatFileDaryafty.Text)
            ' Once done, the progress bar is full and the update list is empty.
            Assert.Equal(b.ProgressBar2.Maximum, b.ProgressBar2.Value)
            Assert.Equal(0, b.lstUpdate.Items.Count)
            ' The downloaded story and test are written into the temporary install folder.
            Assert.True(IO.File.Exists(Movaghat & "/KetabKhaneh/SobhanehNan.xml"))
            Assert.True(IO.File.Exists(Movaghat & "/Test/Ghaza.xml"))

            ' Coming back, the page counts them, and the tests page lists the new test.
            Klik(f.picSalamat)
            f.Darbareh1.btnBeRoozResany.PerformClick()
            ' Each count has grown by one.
            Assert.Equal("4", Safheh.lblTedadKetab.Text)
            Assert.Equal("3", Safheh.lblTedadAzmoon.Text)
            f.btnSafhehyNokhost.PerformClick()
            f.SafhehyNokhost1.Btn3.PerformClick()
            Assert.Contains(":. عادت‌های غذایی .:", f.Saheye31.EntekhabAzmoonRavanShenasy1.cmbJostejoo.Items.Cast(Of String)())
        Finally
            ' Restores the install path, stops the server (which restores the proxy), goes home,
            ' and only then deletes the temporary folder.
            MahlNasbBarnameh = Asl
            If Server IsNot Nothing Then TamamServer(Server)
            f.btnSafhehyNokhost.PerformClick()
            IO.Directory.Delete(Movaghat, True)
        End Try
    End Sub

    <Fact>
    Public Sub ContentsButtonEnlargesWindowAndHomeRestoresIt()
        Dim f As frmMain = FormAsly()
        Dim Paein() As Integer = {f.btnSafhehyNokhost.Top, f.btnFehrestMataleb.Top, f.btnKhoroj.Top, f.panelSalamat.Top}
        ' The home layout keeps its designed places (fonts of the designed size, no scaling).
        Assert.Equal({411, 331}, {f.btnKhoroj.Top, f.panelSalamat.Top})
        Try
            f.btnFehrestMataleb.PerformClick()
            Assert.Equal(SizePanjreh.SizePanjrehLarge, AndazehFelyBarnameh)
            Assert.Equal(New Size(516, 595), f.Size)
            Assert.True(f.FehrestMataleb1.Visible)
            ' The large window is 132 pixels taller (595 against 463), so every bottom control
            ' moves down by 132. For example, btnKhoroj goes from 411 to 543.
            Assert.Equal(Paein.Select(Function(y) y + 132).ToArray(), {f.btnSafhehyNokhost.Top, f.btnFehrestMataleb.Top, f.btnKhoroj.Top, f.panelSalamat.Top})
            ' Clicking contents again on the contents page keeps the size.
            f.btnFehrestMataleb.PerformClick()
            Assert.Equal(New Size(516, 595), f.Size)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
        ' Home must bring back 516 by 463 and every bottom control to its recorded place.
        Assert.Equal(SizePanjreh.SizePanjrehNormal, AndazehFelyBarnameh)
        Assert.Equal(New Size(516, 463), f.Size)
        Assert.True(f.SafhehyNokhost1.Visible)
        Assert.Equal(Paein, {f.btnSafhehyNokhost.Top, f.btnFehrestMataleb.Top, f.btnKhoroj.Top, f.panelSalamat.Top})
    End Sub

    <Fact>
    Public Sub DragOfTheSurfaceMovesTheWindow()
        Dim f As frmMain = FormAsly()
        Dim Ghably As Point = f.Location
        Dim Bf = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Try
            ' OnMouseDown and OnMouseMove are protected, so they are called by reflection.
            ' Pressing at (10,10) and moving to (40,30) with the left button moves the window by
            ' (30,20).
            GetType(Control).GetMethod("OnMouseDown", Bf).Invoke(f, {New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)})
            GetType(Control).GetMethod("OnMouseMove", Bf).Invoke(f, {New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0)})
            Assert.Equal(Ghably + New Size(30, 20), f.Location)
            ' Without the left button a move is only a hover.
            GetType(Control).GetMethod("OnMouseMove", Bf).Invoke(f, {New MouseEventArgs(MouseButtons.None, 0, 70, 50, 0)})
            Assert.Equal(Ghably + New Size(30, 20), f.Location)
        Finally
            ' Puts the window back where it was.
            f.Location = Ghably
        End Try
    End Sub
End Class

''' <summary>
''' For the update tests: the update server stand-in on a free 127.0.0.1 port, reached the way the
''' program is run, through http_proxy.
''' </summary>
Module KomakiBeRoozResany
    ''' <summary>
    ''' Proxy and http_proxy value saved by TanzimProxy for BargardandanProxy. Only one pair is
    ''' held, so each TanzimProxy must be followed by BargardandanProxy before the next.
    ''' </summary>
    Private ProxyGhably As Net.IWebProxy
    Private EnvGhably As String

    ''' <summary>
    ''' Pumps the message loop until Shart holds or Saniyeh seconds pass.
    ''' </summary>
    Sub Sabr(ByVal Shart As Func(Of Boolean), ByVal Saniyeh As Integer)
        ' Payan is the deadline. Shart is tested before each pump, so the loop returns at once if
        ' it already holds. It returns either way, and callers assert afterwards.
        Dim Payan As Date = Now.AddSeconds(Saniyeh)
        Do Until Shart() OrElse Now > Payan
            Application.DoEvents()
            ' Checks about every 20 milliseconds rather than spinning.
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Function PooshehMovaghat() As String
        ' A GUID in "N" format (32 hex digits) makes the folder name unique under the temp path.
        Dim p As String = IO.Path.Combine(IO.Path.GetTempPath(), "SalnamehTest" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(p)
        Return p
    End Function

    Function PortAzad() As Integer
        ' Port 0 lets the system pick a free loopback port. The listener is stopped so the server
        ' can bind that port, which is free only at this moment.
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        ' Assigning to the function's name sets the value it returns.
        PortAzad = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Points http_proxy at 127.0.0.1:Port. Mono reads it into WebRequest.DefaultWebProxy only on
    ''' first use, so the default proxy is read again from it.
    ''' </summary>
    Sub TanzimProxy(ByVal Port As Integer)
        ' The current values are saved before they are replaced.
        EnvGhably = Environment.GetEnvironmentVariable("http_proxy")
        ProxyGhably = Net.WebRequest.DefaultWebProxy
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port)
        Net.WebRequest.DefaultWebProxy = Net.WebRequest.GetSystemWebProxy()
    End Sub

    Sub BargardandanProxy()
        ' Setting the variable back to Nothing removes it if it was unset before.
        Environment.SetEnvironmentVariable("http_proxy", EnvGhably)
        Net.WebRequest.DefaultWebProxy = ProxyGhably
    End Sub

    ''' <summary>
    ''' Starts stubs/UpdateServer (built beside the tests) serving Poosheh, or its own www when
    ''' Nothing, and points the proxy at it.
    ''' </summary>
    Function ShoroServer(ByVal Poosheh As String) As Process
        ' Bin is the test assembly's folder. Four parents up is the root, and the server path
        ' repeats Bin's last two folder names, so tests/bin/Debug/X leads to
        ' stubs/UpdateServer/bin/Debug/X.
        Dim Bin As New IO.DirectoryInfo(IO.Path.GetDirectoryName(GetType(KomakiBeRoozResany).Assembly.Location))
        Dim Exe As String = IO.Path.Combine(Bin.Parent.Parent.Parent.Parent.FullName, "stubs", "UpdateServer", "bin", Bin.Parent.Name, Bin.Name, "UpdateServer.exe")
        Dim Port As Integer = PortAzad()
        ' Runs the server under mono with the port and an optional quoted folder. Standard output
        ' is redirected so its first line can be read.
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ " & Port & If(Poosheh Is Nothing, "", " """ & Poosheh & """")) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until the server prints its "UpdateServer:" line, so it is listening
        ' before the proxy points at it.
        Assert.StartsWith("UpdateServer:", p.StandardOutput.ReadLine())
        TanzimProxy(Port)
        Return p
    End Function

    Sub TamamServer(ByVal p As Process)
        ' The proxy is restored first. The process is killed only if it is still running, then
        ' waited for and disposed.
        BargardandanProxy()
        If Not p.HasExited Then p.Kill()
        p.WaitForExit()
        p.Dispose()
    End Sub
End Module
