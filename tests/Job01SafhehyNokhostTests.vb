''' <summary>
''' Checks the home page tip pager: the first tip shows, the next arrow steps forward, two back
''' clicks wrap past the start, and going forward from there leaves lblTip.Tag at 1.
''' </summary>
Public Class Job01SafhehyNokhostTests
    <Fact>
    Public Sub MainFormShowsFirstTipAndArrowsPageWrapping()
        Dim f As frmMain = FormAsly()
        Dim Khaneh As SafhehyNokhost = f.SafhehyNokhost1
        Assert.True(Khaneh.Visible)
        Assert.Equal("روزانه دست کم شش تا هشت لیوان آب بنوشید.", Khaneh.lblTip.Text)
        Klik(Khaneh.picBady)
        Assert.Equal("پیاده‌روی نیم ساعته در روز به سلامت قلب کمک می‌کند.", Khaneh.lblTip.Text)
        Klik(Khaneh.picGhably)
        Klik(Khaneh.picGhably)
        Assert.Equal("در هر وعده سبزی و میوه‌ی تازه بخورید.", Khaneh.lblTip.Text)
        Klik(Khaneh.picBady)
        Assert.Equal(1, CInt(Khaneh.lblTip.Tag))
    End Sub
End Class
