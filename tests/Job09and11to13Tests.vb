Imports System.Collections.Specialized

Public Class Job09and11to13Tests

    ''' <summary>
    ''' This is the same settings object the program writes, so the test reads what the pages stored
    ''' and can restore it afterwards.
    ''' </summary>
    Private Shared ReadOnly Tanzimat As Global.SalnamehSalamat.My.MySettings = Global.SalnamehSalamat.My.MySettings.Default

    <Fact>
    Public Sub Job09StoryIsFoundReadAndMovedAlongTheShelf()
        ' Keeps the three star shelves, as Kopy returns them, so Finally can put them back.
        Dim Ghafaseh = {Kopy(Tanzimat.Ketab1Setareh), Kopy(Tanzimat.Ketab2Setareh), Kopy(Tanzimat.Ketab3Setareh)}
        Dim f As frmMain = FormAsly()
        Try
            ' The shelves are emptied so the one story rated later is the only item in the shelf
            ' list view.
            Tanzimat.Ketab1Setareh = New StringCollection : Tanzimat.Ketab2Setareh = New StringCollection : Tanzimat.Ketab3Setareh = New StringCollection
            f.SafhehyNokhost1.Btn3.PerformClick()
            f.Saheye31.Tab1.Tab2.PerformClick()
            Dim Entekhab As EntekhabKetab = f.Saheye31.EntekhabKetab1
            Dim Namyesh As NamyeshKetab = f.Saheye31.NamyeshKetab1
            Assert.True(Entekhab.Visible)
            ' With no search text, the list shows all three stories.
            Assert.Equal(3, Entekhab.lstKetab.Items.Count)

            ' Setting the search text narrows the list at once. Here one title is left.
            Entekhab.txtJostejoo.Text = "پله"
            Assert.Equal({"پله‌های خانه"}, Entekhab.lstKetab.Items.Cast(Of String).ToArray())
            Entekhab.lstKetab.SelectedIndex = 0
            ' Selecting a story shows its tags in lblBarchasb.
            Assert.Equal("ورزش، پیاده روی، قلب", Entekhab.lblBarchasb.Text)
            ' Character 13 (Enter) on the list opens the selected story in the viewer.
            Kelid(Entekhab.lstKetab, ChrW(13))
            Assert.True(Namyesh.Visible)
            Assert.Equal("پله‌های خانه", Namyesh.lblNamDastanak.Text)
            Assert.StartsWith("آقای رضایی سال‌ها", Namyesh.txtMatn.Text)

            ' Rating it two stars and going back puts the story on the shelf under the two-star
            ' group.
            Namyesh.rBtn2Setareh.PerformClick()
            Klik(Namyesh.picBargashtBeSafheyGhabl)
            Assert.True(Entekhab.Visible)
            ' Single needs exactly one shelf item, so rating must not add a duplicate.
            Dim Ghalam As ListViewItem = Entekhab.lstVGhafaseh.Items.Cast(Of ListViewItem).Single()
            Assert.Equal("پله‌های خانه", Ghalam.Text)
            Assert.Equal("دو ستاره", Ghalam.Group.Header)

            Ghalam.Selected = True
            ' Enter on a shelf item reopens the story with its saved rating already checked.
            Kelid(Entekhab.lstVGhafaseh, Keys.Enter)
            Assert.True(Namyesh.rBtn2Setareh.Checked)
            ' Re-rating moves the story to the three-star group, still as the only item.
            Namyesh.rBtn3Setareh.PerformClick()
            Klik(Namyesh.picBargashtBeSafheyGhabl)
            Ghalam = Entekhab.lstVGhafaseh.Items.Cast(Of ListViewItem).Single()
            Assert.Equal("سه ستاره", Ghalam.Group.Header)

            Ghalam.Selected = True
            ' Delete removes the item from the list view and from the Ketab3Setareh setting.
            Kelid(Entekhab.lstVGhafaseh, Keys.Delete)
            Assert.Equal(0, Entekhab.lstVGhafaseh.Items.Count)
            Assert.Equal(0, Tanzimat.Ketab3Setareh.Count)

            ' The library control no page places: chooser and viewer in one.
            Using Mizban As New Form, Dastan As New Dastanak
                ' Dastanak is placed on a shown form before AmadehSazi runs. Using disposes both
                ' the form and the control at the end.
                Mizban.Controls.Add(Dastan)
                Mizban.Show()
                Dastan.AmadehSazi()
                ' Index 1 is the second story. Enter opens it, and the viewer must then be at
                ' child index 0.
                Dastan.EntekhabKetab1.lstKetab.SelectedIndex = 1
                Kelid(Dastan.EntekhabKetab1.lstKetab, ChrW(13))
                Assert.Equal(Dastan.EntekhabKetab1.lstKetab.Items(1), Dastan.NamyeshKetab1.lblNamDastanak.Text)
                Assert.NotEqual("", Dastan.NamyeshKetab1.txtMatn.Text)
                Assert.Equal(0, Dastan.Controls.GetChildIndex(Dastan.NamyeshKetab1))
            End Using
        Finally
            ' Puts the saved shelves back and calls Save, so the stored settings end as they began
            ' even if an assert failed.
            Tanzimat.Ketab1Setareh = Ghafaseh(0) : Tanzimat.Ketab2Setareh = Ghafaseh(1) : Tanzimat.Ketab3Setareh = Ghafaseh(2)
            Tanzimat.Save()
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Job11ContentsPageGrowsTheWindowAndOpensARandomArticle()
        Dim f As frmMain = FormAsly()
        Dim Fehrest As FehrestMataleb = f.FehrestMataleb1
        Try
            f.btnFehrestMataleb.PerformClick()
            Assert.True(Fehrest.Visible)
            ' The contents page switches the window to its large size, 595 pixels tall.
            Assert.Equal(SizePanjreh.SizePanjrehLarge, AndazehFelyBarnameh)
            Assert.Equal(595, f.Height)
            ' The third random-article label must carry a title.
            Dim Onvan As String = Fehrest.lblMatlabTasadofy3.Text
            Assert.NotEqual("", Onvan)

            Klik(Fehrest.lblMatlabTasadofy3)
            Dim Maghaleh As NamayeshMataleb = Fehrest.NamayeshMataleb1
            Assert.True(Maghaleh.Visible)
            ' The article heading shows the category. The source label must be longer than its
            ' 7-character prefix "منبع : ", so some source text follows.
            Assert.Equal("پزشکی - دانستنی های پزشکی", Maghaleh.lblOnvan.Text)
            Assert.Equal(Onvan, Maghaleh.lblOnvanMaghaleh.Text)
            Assert.NotEqual("", Maghaleh.lblMatn.Text)
            Assert.StartsWith("منبع : ", Maghaleh.lblManba.Text)
            Assert.True(Maghaleh.lblManba.Text.Length > 7)

            Klik(Maghaleh.picBargashtBeSafheyGhabl)
            Assert.False(Maghaleh.Visible)
            ' Going back hides the article and shows the contents button panel again.
            Assert.True(Fehrest.panelBtn.Visible)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
        ' These checks sit after Finally, so they run only when the body passed. The home button
        ' must restore the normal size, 463 pixels tall, and put the home page at child index 0.
        Assert.Equal(SizePanjreh.SizePanjrehNormal, AndazehFelyBarnameh)
        Assert.Equal(463, f.Height)
        Assert.True(f.SafhehyNokhost1.Visible)
        Assert.Equal(0, f.Controls.GetChildIndex(f.SafhehyNokhost1))
    End Sub

    <Fact>
    Public Sub Job12SearchFiltersOpensAndSwitchesSubtopic()
        Dim f As frmMain = FormAsly()
        Dim Fehrest As FehrestMataleb = f.FehrestMataleb1
        Try
            f.btnFehrestMataleb.PerformClick()
            ' The search picture shows the searcher together with its shortcut tabs. Unfiltered,
            ' it lists six titles.
            Klik(Fehrest.picNamyeshJostejoyeMataleb)
            Dim Jostojo As JostojogarMataleb = Fehrest.JostojogarMataleb1
            Assert.True(Jostojo.Visible)
            Assert.True(Fehrest.ShortcutFehrestMataleb1.Visible)
            Assert.Equal(6, Jostojo.cboJostejoo.Items.Count)

            ' Typing "خواب" must narrow the combo to one title.
            Taip(Jostojo.cboJostejoo, "خواب")
            Assert.Equal({"خواب کافی"}, Jostojo.cboJostejoo.Items.Cast(Of String).ToArray())
            Jostojo.cboJostejoo.SelectedIndex = 0
            ' Enter opens the selected article.
            Kelid(Jostojo.cboJostejoo, ChrW(13))
            Dim Maghaleh As NamayeshMataleb = Fehrest.NamayeshMataleb1
            Assert.True(Maghaleh.Visible)
            Assert.Equal("خواب کافی", Maghaleh.lblOnvanMaghaleh.Text)
            Assert.StartsWith("بزرگسالان", Maghaleh.lblMatn.Text)
            Klik(Maghaleh.picBargashtBeSafheyGhabl)

            ' Tab2 of the shortcut bar swaps the list for the two titles of another subtopic.
            Fehrest.ShortcutFehrestMataleb1.Tab2.PerformClick()
            Assert.Equal({"مراقبت های دوران بارداری", "شیر مادر"}, Jostojo.cboJostejoo.Items.Cast(Of String).ToArray())
            Jostojo.cboJostejoo.SelectedIndex = 1
            ' A double-click on the combo also opens the selected article, and the heading shows
            ' that subtopic's category.
            DoBarKlik(Jostojo.cboJostejoo)
            Assert.True(Maghaleh.Visible)
            Assert.Equal("شیر مادر", Maghaleh.lblOnvanMaghaleh.Text)
            Assert.Equal("پزشکی - راهنمای بارداری و بچه داری", Maghaleh.lblOnvan.Text)
        Finally
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Job13FavouritesAreAddedListedOpenedAndDeleted()
        ' Keeps the favourites as Kopy returns them, so Finally can put them back.
        Dim Ghably As StringCollection = Kopy(Tanzimat.AlaghehMandyha)
        Dim f As frmMain = FormAsly()
        Dim Fehrest As FehrestMataleb = f.FehrestMataleb1
        Dim Maghaleh As NamayeshMataleb = Fehrest.NamayeshMataleb1
        Try
            ' Favourites are emptied so the two added below are the only entries.
            Tanzimat.AlaghehMandyha = New StringCollection
            f.btnFehrestMataleb.PerformClick()
            Dim Onvanha As New List(Of String)
            ' Opens two random articles and adds each to favourites. The add button must be
            ' disabled once the article has been added.
            For Each lbl As Label In {Fehrest.lblMatlabTasadofy1, Fehrest.lblMatlabTasadofy2}
                Onvanha.Add(lbl.Text)
                Klik(lbl)
                Assert.True(Maghaleh.btnAfzodanBeAlaghehMandyha.Enabled)
                Maghaleh.btnAfzodanBeAlaghehMandyha.PerformClick()
                Assert.False(Maghaleh.btnAfzodanBeAlaghehMandyha.Enabled)
                ' Each entry is stored as Tag, title and heading joined by "|". A label with Tag
                ' "12" and title T gives "12|T|پزشکی - دانستنی های پزشکی".
                Assert.Contains(CStr(lbl.Tag) & "|" & lbl.Text & "|پزشکی - دانستنی های پزشکی", Tanzimat.AlaghehMandyha.Cast(Of String))
                Klik(Maghaleh.picBargashtBeSafheyGhabl)
            Next

            ' The favourites page lists the titles in the order they were added.
            Klik(Fehrest.picAlaghehMandyha)
            Dim Alaghe As Alaghemandyha = Fehrest.Alaghemandyha1
            Assert.True(Alaghe.Visible)
            Assert.Equal(Onvanha, Alaghe.cboJostejoo.Items.Cast(Of String).ToList())
            ' Typing the second title without its last character must leave only that title. For a
            ' 10-character title, the first 9 are typed.
            Taip(Alaghe.cboJostejoo, Onvanha(1).Substring(0, Onvanha(1).Length - 1))
            Assert.Equal({Onvanha(1)}, Alaghe.cboJostejoo.Items.Cast(Of String).ToArray())
            Alaghe.cboJostejoo.SelectedIndex = 0
            ' Enter opens the chosen favourite, and the heading comes from the stored entry.
            Kelid(Alaghe.cboJostejoo, ChrW(13))
            Assert.True(Maghaleh.Visible)
            Assert.Equal(Onvanha(1), Maghaleh.lblOnvanMaghaleh.Text)
            Assert.Equal("پزشکی - دانستنی های پزشکی", Maghaleh.lblOnvan.Text)
            Klik(Maghaleh.picBargashtBeSafheyGhabl)

            ' Deleting asks first (a modal MessageBox); the test answers it from a timer.
            Klik(Fehrest.picAlaghehMandyha)
            ' Index 0 is the first title added.
            Alaghe.cboJostejoo.SelectedIndex = 0
            ' JavabPayam answers the MessageBox with No and returns its text. The question names
            ' the title, and No leaves both favourites stored.
            Dim Soal As String = JavabPayam(DialogResult.No, Sub() Klik(Alaghe.picPakKardan))
            Assert.Contains(Onvanha(0), Soal)
            Assert.Equal(2, Tanzimat.AlaghehMandyha.Count)
            Alaghe.cboJostejoo.SelectedIndex = 0
            ' Answering Yes deletes the first favourite, leaving the second in both the combo and
            ' the setting.
            JavabPayam(DialogResult.Yes, Sub() Klik(Alaghe.picPakKardan))
            Assert.Equal({Onvanha(1)}, Alaghe.cboJostejoo.Items.Cast(Of String).ToArray())
            Assert.Equal(1, Tanzimat.AlaghehMandyha.Count)
        Finally
            ' Restores the saved favourites and writes them, even after a failed assert.
            Tanzimat.AlaghehMandyha = Ghably
            Tanzimat.Save()
            f.btnSafhehyNokhost.PerformClick()
        End Try
    End Sub
End Class
