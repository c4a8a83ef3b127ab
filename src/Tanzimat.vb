Public Class Tanzimat
    Dim ShamsiDate As New System.Globalization.PersianCalendar
    Public Event ZakhirehClickShod()

#Region "فانکشن های شخصی"
    ''' <summary>
    ''' Loads the saved settings into the controls. Call it before the panel is shown.
    ''' </summary>
    Public Sub AmadehSazi()
        'گرفتن اطلاعاات شاخص های نمایشی از فایل تنظیمات
        chPakhshSeda.Checked = My.Settings.PakhshSedad
        chOnTop.Checked = My.Settings.OnTop
        If My.Settings.TarikhBaEstefadehAzFileXML Then
            'تاریخ هجری قمری بر اساس استفاده از فایل سالانه
            rBtnFileSalaneh.Checked = True
        Else
            'نمایش تاریخ هجری قمری بر اساس تقویم قراردادی
            GerftanEtllaatTatbigh()
            ' Checking this button raises its CheckedChanged handler, which fills the list again
            ' and enables it.
            rBtnGharadady.Checked = True
            cboTatbigh.Enabled = True
            ' In this mode the yearly file option stays off unless this year's file is found
            ' below.
            rBtnFileSalaneh.Enabled = False
        End If
        'بررسی وجود فایل سالانه
        If My.Computer.FileSystem.FileExists(MahlNasbBarnameh & "\Taghvim" & ShamsiDate.GetYear(Now) & ".xml") Then
            'برای فعال شدن گزینه بر اساس فایل سالانه این فایل باید در همان مسیر نصب برنامه وجود داشته باشد
            rBtnFileSalaneh.Enabled = True
        End If
        'تنظیمات مربوط به رنگ زمینه یا عکس در پشتگلونه مطلب
        If My.Settings.EstefadehAzAksBarayBackMaghaleh = "0" Then
            'حالت استفاده از رنگ به عنوان زمینه یادداشت روزانه
            rBtnRang.Checked = True
            pRang.Enabled = True
            picRang.BackColor = My.Settings.ColorBackMaghaleh
        Else
            'حالت استفاده از عکس به عنوان زمینه یادداشت روزانه
            rBtnAks.Checked = True
            pAks.Enabled = True
            ' Comparing a string to Nothing with = is also true for an empty string.
            If My.Settings.EstefadehAzAksBarayBackMaghaleh = Nothing Then
                txtAddressAks.Text = MahlNasbBarnameh & "\BackMaghaleha.jpg"
            End If
        End If
        'نمایش یا عدم نمایش منشاء مطلب
        chManba.Checked = My.Settings.NamyeshManba
    End Sub 'جهت دادن اطلاعات برپایه فایل تنظیمات پیشین 

    ''' <summary>
    ''' Fills five choices with today's Hijri date shifted by -2 to +2 days.
    ''' </summary>
    Private Sub GerftanEtllaatTatbigh()
        cboTatbigh.Items.Clear()
        cboTatbigh.Items.Add(DateConvertor.ShamsiToHejri(ShamsiDate.GetYear(Now), ShamsiDate.GetMonth(Now), ShamsiDate.GetDayOfMonth(Now), -2, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        cboTatbigh.Items.Add(DateConvertor.ShamsiToHejri(ShamsiDate.GetYear(Now), ShamsiDate.GetMonth(Now), ShamsiDate.GetDayOfMonth(Now), -1, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        cboTatbigh.Items.Add(DateConvertor.ShamsiToHejri(ShamsiDate.GetYear(Now), ShamsiDate.GetMonth(Now), ShamsiDate.GetDayOfMonth(Now), 0, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        cboTatbigh.Items.Add(DateConvertor.ShamsiToHejri(ShamsiDate.GetYear(Now), ShamsiDate.GetMonth(Now), ShamsiDate.GetDayOfMonth(Now), 1, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        cboTatbigh.Items.Add(DateConvertor.ShamsiToHejri(ShamsiDate.GetYear(Now), ShamsiDate.GetMonth(Now), ShamsiDate.GetDayOfMonth(Now), 2, DateConvertor.TypeKhoroji.ChandomNamMahSal4))
        ' Items hold offsets -2 to +2 at indexes 0 to 4, so a saved offset of -1 selects index 1.
        ' A saved offset outside that range throws.
        cboTatbigh.SelectedIndex = My.Settings.EkhtelafTarikhHijriGhamary + 2
    End Sub

    Private Sub ZakhirehTanzimat()
        'برای ذخیره تنظیمات جدید 
        My.Settings.PakhshSedad = chPakhshSeda.Checked
        PakhshESeda = chPakhshSeda.Checked
        My.Settings.OnTop = chOnTop.Checked
        ' Takes effect at once, so this control must be placed on a form.
        Me.ParentForm.TopMost = chOnTop.Checked
        If rBtnGharadady.Checked Then
            'حالت اینکه تاریخ هجری قمری از تقویم قرار دادی گرفته میشود
            My.Settings.TarikhBaEstefadehAzFileXML = False
            'محاسبه تعداد اختلاف روزانه که برای تطابق با نمایش روز 
            '-2 روز گذشته انجام میشود
            AdjustHijriDate = cboTatbigh.SelectedIndex - 2
            My.Settings.EkhtelafTarikhHijriGhamary = AdjustHijriDate
        Else
            'حالت واقعی که از فایل سالانه گرفته میشود
            My.Settings.TarikhBaEstefadehAzFileXML = True
        End If
        If rBtnAks.Checked Then
            If My.Computer.FileSystem.FileExists(txtAddressAks.Text) Then
                My.Settings.EstefadehAzAksBarayBackMaghaleh = txtAddressAks.Text
            Else
                ' A missing file is stored as Nothing, so the next load falls back to the default
                ' picture in the install folder.
                My.Settings.EstefadehAzAksBarayBackMaghaleh = Nothing
            End If
        Else
            ' The colour is written only in colour mode, so picture mode keeps the previously
            ' saved colour.
            My.Settings.EstefadehAzAksBarayBackMaghaleh = "0"
            My.Settings.ColorBackMaghaleh = picRang.BackColor
        End If
        My.Settings.NamyeshManba = chManba.Checked
        ' Until this call the new values exist only in memory.
        My.Settings.Save()
    End Sub
#End Region

#Region "Designer-Baghieh"
    Private Sub rBtnGharadady_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rBtnGharadady.CheckedChanged
        If rBtnGharadady.Checked Then
            GerftanEtllaatTatbigh()
            cboTatbigh.Enabled = True
        Else
            cboTatbigh.Items.Clear()
            cboTatbigh.Enabled = False
        End If
    End Sub

    Private Sub picRang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRang.Click
        With ColorDialog1
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                picRang.BackColor = .Color
            End If
        End With
    End Sub

    Private Sub rBtnRang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rBtnRang.CheckedChanged
        If rBtnRang.Checked Then
            pRang.Enabled = True
            ' Going back to colour resets the swatch to the saved colour and drops an unsaved
            ' pick.
            picRang.BackColor = My.Settings.ColorBackMaghaleh
        Else
            pRang.Enabled = False
        End If
    End Sub

    Private Sub btnJostejoo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJostejoo.Click
        With Me.OpenFileDialog1
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            .FileName = ""
            .Filter = "All Image Formats (*.bmp;*.jpg;*.jpeg;*.gif;*.png)|*.bmp;*.jpg;*.jpeg;*.gif;*.png|JPEG files (*.jpg;*.jpeg)|*.jpg|PNG files (*.png)|*.png|Bitmap files (*.bmp)|*.bmp"
            .Title = "ورود عکس"
            .ValidateNames = True
            'بعد از آنکه مسیر عکس انتخابی شد
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtAddressAks.Text = .FileName
            End If
        End With
    End Sub

    Private Sub rBtnAks_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rBtnAks.CheckedChanged
        If rBtnAks.Checked Then
            If My.Settings.EstefadehAzAksBarayBackMaghaleh = Nothing Or _
                My.Settings.EstefadehAzAksBarayBackMaghaleh = "0" Then
                txtAddressAks.Text = MahlNasbBarnameh & "\BackMaghaleha.jpg"
            Else
                txtAddressAks.Text = My.Settings.EstefadehAzAksBarayBackMaghaleh
            End If
            pAks.Enabled = True
        Else
            pAks.Enabled = False
        End If
    End Sub
#End Region

    Private Sub btnZakhirehTanzimat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZakhirehTanzimat.Click
        'روال ذخیره تنظیمات
        ZakhirehTanzimat()
        ' Raised after saving, so listeners read the new settings.
        RaiseEvent ZakhirehClickShod()
    End Sub
End Class
