Imports System.Collections.Specialized

''' <summary>
''' Drives the article, favourites and story pages of the default main form through the Komaki
''' helpers. It checks list filtering, the values each selection event raises, and how saved
''' settings change. Every test ends on the first page in its Finally block, so the next test starts
''' from the same screen.
''' </summary>
Public Class KetabVaMatalebRulesTests

    ''' <summary>
    ''' Handle on the application's single settings object. Tests overwrite favourites and star
    ''' shelves through it and put back their earlier copies in Finally, because every test shares
    ''' this same default instance.
    ''' </summary>
    Private Shared ReadOnly Tanzimat As Global.SalnamehSalamat.My.MySettings = Global.SalnamehSalamat.My.MySettings.Default

    ''' <summary>
    ''' Typing narrows the combo to matching titles. Enter with a selection raises
    ''' MaghalehEntekhabShod with a name, the title's number and the title, and the article view
    ''' then shows that title.
    ''' </summary>
    <Fact>
    Public Sub ArticleSearchFiltersAsTypedAndSendsTheNumberInTheWholeList()
        Dim f As frmMain = FormAsly()
        Dim Jostojo As JostojogarMataleb = f.FehrestMataleb1.JostojogarMataleb1
        Dim Ersal As New List(Of String)
        ' Records each raised event as one pipe-joined string, so a whole event is checked with a
        ' single array comparison and an empty list proves nothing was raised.
        Dim Sabt As JostojogarMataleb.MaghalehEntekhabShodEventHandler = Sub(Nam, Shomareh, Onvan) Ersal.Add(Nam & "|" & Shomareh & "|" & Onvan)
        ' The handler is removed in Finally because the form outlives this test; a leftover
        ' handler would keep appending to this test's list.
        AddHandler Jostojo.MaghalehEntekhabShod, Sabt
        Try
            f.btnFehrestMataleb.PerformClick()
            ' A picture box has no PerformClick, so Klik raises its OnClick through reflection to
            ' open the search pane.
            Klik(f.FehrestMataleb1.picNamyeshJostejoyeMataleb)
            ' Taip sends the first character as a KeyPress and then sets Text, which runs the
            ' filter as typing would; exactly one title contains the fragment.
            Taip(Jostojo.cboJostejoo, "خورشید")
            Assert.Equal({"نور خورشید"}, Jostojo.cboJostejoo.Items.Cast(Of String).ToArray())
            ' Enter with nothing picked sends nothing.
            Kelid(Jostojo.cboJostejoo, ChrW(13))
            Assert.Empty(Ersal)
            ' The number sent is the title's place among all six, not in the filtered list.
            Jostojo.cboJostejoo.SelectedIndex = 0
            Kelid(Jostojo.cboJostejoo, ChrW(13))
            ' The number field is 6, the last of six titles, although the filtered list held only
            ' one item at index 0.
            Assert.Equal({"medicalssl|6|نور خورشید"}, Ersal)
            ' Sending the pick also displays the article, so its title label must match the title
            ' that was sent.
            Assert.Equal("نور خورشید", f.FehrestMataleb1.NamayeshMataleb1.lblOnvanMaghaleh.Text)
            ' Emptied text lists all titles again, even after a pick stopped filtering.
            Klik(Jostojo.cboJostejoo)
            Jostojo.cboJostejoo.Text = ""
            ' All six titles return.
            Assert.Equal(6, Jostojo.cboJostejoo.Items.Count)
        Finally
            RemoveHandler Jostojo.MaghalehEntekhabShod, Sabt
            ' Back to the first page so later tests start from the same screen.
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub FavouritesFilterAsTypedAndSendTheSavedEntry()
        ' Kopy builds a new collection, empty when the setting is Nothing, so the copy restored in
        ' Finally is untouched by the edits below.
        Dim Ghably As StringCollection = Kopy(Tanzimat.AlaghehMandyha)
        Dim f As frmMain = FormAsly()
        Dim Fehrest As FehrestMataleb = f.FehrestMataleb1
        Dim Alaghe As Alaghemandyha = Fehrest.Alaghemandyha1
        Dim Ersal As New List(Of String)
        ' Favourites events carry a fourth field, the saved heading, so each recorded string has
        ' four pipe-separated parts.
        Dim Sabt As Alaghemandyha.MaghalehEntekhabShodEventHandler = Sub(Nam, Shomareh, Onvan, Tabagheh) Ersal.Add(Nam & "|" & Shomareh & "|" & Onvan & "|" & Tabagheh)
        AddHandler Alaghe.MaghalehEntekhabShod, Sabt
        Try
            Tanzimat.AlaghehMandyha = New StringCollection
            ' Each favourite is stored as name|number|title|heading, and the combo lists only the
            ' title part, in stored order.
            Tanzimat.AlaghehMandyha.AddRange({"helpssl|2|خون دماغ|پزشکی - کمک های اولیه ی اورژانسی",
                                              "medicalssl|2|خواب کافی|پزشکی - دانستنی های پزشکی",
                                              "Pergnantssl|2|شیر مادر|پزشکی - راهنمای بارداری و بچه داری"})
            f.btnFehrestMataleb.PerformClick()
            Klik(Fehrest.picAlaghehMandyha)
            ' With entries present the page is enabled; the last block checks the opposite case.
            Assert.True(Alaghe.Enabled)
            Assert.Equal({"خون دماغ", "خواب کافی", "شیر مادر"}, Alaghe.cboJostejoo.Items.Cast(Of String).ToArray())
            ' The fragment occurs in the first and third titles only, so the filtered list keeps
            ' those two.
            Taip(Alaghe.cboJostejoo, "ما")
            Assert.Equal({"خون دماغ", "شیر مادر"}, Alaghe.cboJostejoo.Items.Cast(Of String).ToArray())
            ' Index 1 of the filtered list is the third saved entry. The raised event must carry
            ' that entry unchanged, heading included.
            Alaghe.cboJostejoo.SelectedIndex = 1
            Kelid(Alaghe.cboJostejoo, ChrW(13))
            Assert.Equal({"Pergnantssl|2|شیر مادر|پزشکی - راهنمای بارداری و بچه داری"}, Ersal)
            ' The article opens under the heading saved with it, the menu behind it.
            Assert.Equal("پزشکی - راهنمای بارداری و بچه داری", Fehrest.NamayeshMataleb1.lblOnvan.Text)
            ' The body label starting with the article's opening words shows the text itself was
            ' loaded, not just the title.
            Assert.StartsWith("شیر مادر بهترین", Fehrest.NamayeshMataleb1.lblMatn.Text)
            ' Opening an article hides the favourites pane and brings the button panel back.
            Assert.False(Alaghe.Visible)
            Assert.True(Fehrest.panelBtn.Visible)
            ' Emptied text lists all again, even after a pick stopped filtering.
            Klik(Fehrest.picAlaghehMandyha)
            Taip(Alaghe.cboJostejoo, "ما")
            ' Clicking the box after typing, then clearing Text, must restore all three titles.
            Klik(Alaghe.cboJostejoo)
            Alaghe.cboJostejoo.Text = ""
            Assert.Equal(3, Alaghe.cboJostejoo.Items.Count)
            ' A title inside an earlier entry opens, by Enter or double-click, and deletes its own entry.
            Dim Khab As String = "medicalssl|2|خواب کافی|پزشکی - دانستنی های پزشکی"
            Tanzimat.AlaghehMandyha = New StringCollection
            ' The second title is contained in the first, which is stored earlier, so a lookup by
            ' title text would land on the wrong entry. The expected events show that the selected
            ' index's own entry is used.
            Tanzimat.AlaghehMandyha.AddRange({Khab, "medicalssl|4|خواب|پزشکی - دانستنی های پزشکی"})
            Ersal.Clear()
            Klik(Fehrest.picAlaghehMandyha)
            Alaghe.cboJostejoo.SelectedIndex = 1
            Kelid(Alaghe.cboJostejoo, ChrW(13))
            Assert.Equal({"medicalssl|4|خواب|پزشکی - دانستنی های پزشکی"}, Ersal)
            Ersal.Clear()
            Klik(Fehrest.picAlaghehMandyha)
            Alaghe.cboJostejoo.SelectedIndex = 1
            ' DoBarKlik sends OnMouseDown with click counts 1 and 2. Distinct lets the handler
            ' fire more than once, as long as every event carries the same entry.
            DoBarKlik(Alaghe.cboJostejoo)
            Assert.Equal({"medicalssl|4|خواب|پزشکی - دانستنی های پزشکی"}, Ersal.Distinct())
            Klik(Fehrest.picAlaghehMandyha)
            Alaghe.cboJostejoo.SelectedIndex = 1
            ' Deleting asks in a modal message box. JavabPayam answers Yes from a timer while Klik
            ' is running; afterwards only the first entry remains.
            JavabPayam(DialogResult.Yes, Sub() Klik(Alaghe.picPakKardan))
            Assert.Equal({Khab}, Tanzimat.AlaghehMandyha.Cast(Of String).ToArray())
            ' No favourites: the page is shown empty and disabled.
            Tanzimat.AlaghehMandyha = New StringCollection
            Klik(Fehrest.picAlaghehMandyha)
            ' With no favourites the page is disabled and its list is empty.
            Assert.False(Alaghe.Enabled)
            Assert.Equal(0, Alaghe.cboJostejoo.Items.Count)
        Finally
            RemoveHandler Alaghe.MaghalehEntekhabShod, Sabt
            ' Restores the user's original favourites.
            Tanzimat.AlaghehMandyha = Ghably
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub StorySearchMatchesNameTitleOrTagAndTheShelfKeepsOneStarCountPerStory()
        ' Copies of the three star shelves. They are restored and saved in Finally because the
        ' star buttons write to the settings.
        Dim Ghafaseh = {Kopy(Tanzimat.Ketab1Setareh), Kopy(Tanzimat.Ketab2Setareh), Kopy(Tanzimat.Ketab3Setareh)}
        Dim f As frmMain = FormAsly()
        Dim Entekhab As EntekhabKetab = f.Saheye31.EntekhabKetab1
        Dim Namyesh As NamyeshKetab = f.Saheye31.NamyeshKetab1
        Try
            Tanzimat.Ketab1Setareh = New StringCollection
            ' Shelf entries are id|title. LivanAb starts on the one-star shelf so the test can see
            ' how it opens and where it moves.
            Tanzimat.Ketab1Setareh.AddRange({"LivanAb|لیوان آب کنار پنجره", "PelehhayKhaneh|پله‌های خانه"})
            ' Emptying the other two shelves makes the moved story the only entry expected on the
            ' three-star shelf.
            Tanzimat.Ketab2Setareh = New StringCollection : Tanzimat.Ketab3Setareh = New StringCollection
            f.SafhehyNokhost1.Btn3.PerformClick()
            ' Opens the third section from the first page, then its second tab, the story chooser.
            f.Saheye31.Tab1.Tab2.PerformClick()

            ' The id is typed in a different case from the stored LivanAb and still matches, so
            ' name matching ignores case.
            Entekhab.txtJostejoo.Text = "livanAB"
            Assert.Equal({"لیوان آب کنار پنجره"}, Entekhab.lstKetab.Items.Cast(Of String).ToArray())
            ' The query is not part of the expected title, so the match comes from another field
            ' of that story.
            Entekhab.txtJostejoo.Text = "آرامش"
            Assert.Equal({"چراغ خاموش"}, Entekhab.lstKetab.Items.Cast(Of String).ToArray())
            Entekhab.txtJostejoo.Text = "ناموجود"
            Assert.Equal(0, Entekhab.lstKetab.Items.Count)
            ' The count label follows the filtered list, so no match shows 0.
            Assert.Equal("0", Entekhab.lblTedadKetab.Text)
            Entekhab.txtJostejoo.Text = ""
            Assert.Equal(3, Entekhab.lstKetab.Items.Count)

            ' A story on the one-star shelf opens with one star; three stars move it, the other stays.
            Dim Livan As ListViewItem = Entekhab.lstVGhafaseh.Items.Cast(Of ListViewItem).First(Function(i) i.Tag = "LivanAb")
            Livan.Selected = True
            Assert.Equal("آب، تغذیه، عادت روزانه", Entekhab.lblBarchasb.Text)
            ' ListView has no public double-click trigger, so OnMouseDoubleClick is invoked
            ' through reflection to open the selected story.
            GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Entekhab.lstVGhafaseh, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
            Assert.True(Namyesh.rBtn1Setareh.Checked)
            ' Three stars move the entry from the one-star shelf to the three-star shelf and leave
            ' the other one-star entry in place, so a story sits on one shelf at a time.
            Namyesh.rBtn3Setareh.PerformClick()
            Assert.Equal({"PelehhayKhaneh|پله‌های خانه"}, Tanzimat.Ketab1Setareh.Cast(Of String).ToArray())
            Assert.Equal({"LivanAb|لیوان آب کنار پنجره"}, Tanzimat.Ketab3Setareh.Cast(Of String).ToArray())
            Klik(Namyesh.picBargashtBeSafheyGhabl)
            ' After going back, each shelf item's tag is paired with its group header and sorted,
            ' so the check does not depend on display order.
            Assert.Equal({"LivanAb سه ستاره", "PelehhayKhaneh تک ستاره"}, Entekhab.lstVGhafaseh.Items.Cast(Of ListViewItem).Select(Function(i) i.Tag & " " & i.Group.Header).OrderBy(Function(s) s).ToArray())
        Finally
            Tanzimat.Ketab1Setareh = Ghafaseh(0) : Tanzimat.Ketab2Setareh = Ghafaseh(1) : Tanzimat.Ketab3Setareh = Ghafaseh(2)
            ' Persists the restored shelves so the saved settings match their state before the
            ' test.
            Tanzimat.Save()
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub StoryTitleInsideAnotherEntryShowsAndOpensItselfAndOnlyTopLevelFilesAreListed()
        Dim f As frmMain = FormAsly()
        Dim Entekhab As EntekhabKetab = f.Saheye31.EntekhabKetab1
        Dim Namyesh As NamyeshKetab = f.Saheye31.NamyeshKetab1
        Dim Bf = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' The pages read their data under MahlNasbBarnameh. It is pointed at the folder from
        ' PooshehMovaghat and restored in Finally.
        Dim Asl As String = MahlNasbBarnameh
        Dim Nasb As String = PooshehMovaghat()
        ' Each title is the other's tag, so whichever entry comes first holds both titles.
        For Each Dastan In {({"", "Gol", "گل", "سرو"}), ({"", "Sarv", "سرو", "گل"}), ({"/Zir", "Bid", "بید", "درخت"})}
            IO.Directory.CreateDirectory(Nasb & "/KetabKhaneh" & Dastan(0))
            ' Writes a minimal story file whose root element is named after the id and holds the
            ' name, tag and body fields.
            IO.File.WriteAllText(Nasb & "/KetabKhaneh" & Dastan(0) & "/" & Dastan(1) & ".xml", "<" & Dastan(1) & "><NamFarsi>" & Dastan(2) & "</NamFarsi><BarChasb>" & Dastan(3) & "</BarChasb><Matn>" & Dastan(1) & "</Matn></" & Dastan(1) & ">")
        Next
        Try
            f.SafhehyNokhost1.Btn3.PerformClick()
            MahlNasbBarnameh = Nasb
            ' The folder is swapped before the tab click, so the chooser builds its list from the
            ' temporary files.
            f.Saheye31.Tab1.Tab2.PerformClick()
            ' Only the two top-level files appear. Sorting keeps the check independent of the
            ' order in which files are enumerated.
            Assert.Equal({"سرو", "گل"}, Entekhab.lstKetab.Items.Cast(Of String).OrderBy(Function(s) s).ToArray())
            For Each Onvan As String In {"گل", "سرو"}
                ' Each title also matches the other story's tag, yet selecting it must show its
                ' own name, and its tag label must differ from the title.
                Entekhab.lstKetab.SelectedIndex = Entekhab.lstKetab.Items.IndexOf(Onvan)
                Assert.Equal(Onvan, Entekhab.lblNamKetab.Text)
                Assert.NotEqual(Onvan, Entekhab.lblBarchasb.Text)
                ' Opening works both by Enter and by a reflected double-click, and each must show
                ' the selected story.
                Kelid(Entekhab.lstKetab, ChrW(13))
                Assert.Equal(Onvan, Namyesh.lblNamDastanak.Text)
                Klik(Namyesh.picBargashtBeSafheyGhabl)
                GetType(Control).GetMethod("OnMouseDoubleClick", Bf).Invoke(Entekhab.lstKetab, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                Assert.Equal(Onvan, Namyesh.lblNamDastanak.Text)
                Klik(Namyesh.picBargashtBeSafheyGhabl)
            Next
            ' A search with no match leaves an empty list, which is still painted, with index -1.
            Entekhab.txtJostejoo.Text = "ناموجود"
            Using g As Graphics = Entekhab.lstKetab.CreateGraphics()
                ' OnDrawItem is called directly with index -1 and an empty rectangle, as the list
                ' may be painted when it is empty. The test passes only if drawing does not throw.
                GetType(ListBox).GetMethod("OnDrawItem", Bf).Invoke(Entekhab.lstKetab, {New DrawItemEventArgs(g, Entekhab.lstKetab.Font, Rectangle.Empty, -1, DrawItemState.None)})
            End Using
        Finally
            MahlNasbBarnameh = Asl
            f.btnSafhehyNokhost.PerformClick()
            ' Removes the whole temporary tree, subfolder included.
            IO.Directory.Delete(Nasb, True)
        End Try
    End Sub

    <Fact>
    Public Sub RandomTitlesAreFiveDistinctArticlesFromOneToTedad()
        Dim f As frmMain = FormAsly()
        Dim Fehrest As FehrestMataleb = f.FehrestMataleb1
        Dim Lablha = {Fehrest.lblMatlabTasadofy1, Fehrest.lblMatlabTasadofy2, Fehrest.lblMatlabTasadofy3, Fehrest.lblMatlabTasadofy4, Fehrest.lblMatlabTasadofy5}
        Dim MahlAsly As String = MahlNasbBarnameh
        ' Seven articles titled by their numbers: a draw from 2..6 (swapped arguments) still ends.
        Dim Movaghat As String = IO.Path.Combine(IO.Path.GetTempPath(), "t3-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Movaghat)
        IO.File.WriteAllText(IO.Path.Combine(Movaghat, "medicalssl.xml"), "<medicalssl><info><tedad>7</tedad></info>" &
            String.Concat(Enumerable.Range(1, 7).Select(Function(n) "<medicalssl" & n & "><title>" & n & "</title></medicalssl" & n & ">")) & "</medicalssl>")
        Dim Didehshodeh As New HashSet(Of Integer)
        Try
            MahlNasbBarnameh = Movaghat
            f.btnFehrestMataleb.PerformClick()
            ' Across thirty draws of five from seven, a given number is missed with probability
            ' (2/7)^30, so all seven are expected to appear.
            For Bar As Integer = 1 To 30
                Fehrest.btnOnvanMataleb1.PerformClick()
                ' Each label's Tag holds pipe-separated fields, with the article number second.
                Dim Shomareh = Lablha.Select(Function(l) CInt(Split(l.Tag, "|")(1))).ToArray()
                Assert.Equal(5, Shomareh.Distinct().Count())
                ' Each title equals its number, so the text must match the number parsed from the
                ' Tag.
                Assert.Equal(Shomareh.Select(Function(n) CStr(n)), Lablha.Select(Function(l) l.Text))
                Didehshodeh.UnionWith(Shomareh)
            Next
            ' Together the draws cover exactly 1 to 7: both ends are reachable and nothing outside
            ' the range appears.
            Assert.Equal({1, 2, 3, 4, 5, 6, 7}, Didehshodeh.OrderBy(Function(n) n).ToArray())

            ' Fewer than six articles: the first ones in order, empty labels after them do nothing.
            MahlNasbBarnameh = MahlAsly
            Fehrest.btnOnvanMataleb2.PerformClick()
            Assert.Equal({"مراقبت های دوران بارداری", "شیر مادر", "", "", ""}, Lablha.Select(Function(l) l.Text).ToArray())
            ' Clicking an empty label must not open the article view.
            Klik(Fehrest.lblMatlabTasadofy4)
            Assert.False(Fehrest.NamayeshMataleb1.Visible)
        Finally
            MahlNasbBarnameh = MahlAsly
            IO.Directory.Delete(Movaghat, True)
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub
End Class
