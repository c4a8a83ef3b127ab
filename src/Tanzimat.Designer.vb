<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tanzimat
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tanzimat))
        Me.gbSafhehAsly = New System.Windows.Forms.GroupBox
        Me.chOnTop = New System.Windows.Forms.CheckBox
        Me.chPakhshSeda = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rBtnFileSalaneh = New System.Windows.Forms.RadioButton
        Me.cboTatbigh = New System.Windows.Forms.ComboBox
        Me.rBtnGharadady = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chManba = New System.Windows.Forms.CheckBox
        Me.pAks = New System.Windows.Forms.Panel
        Me.btnJostejoo = New System.Windows.Forms.Button
        Me.txtAddressAks = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.rBtnAks = New System.Windows.Forms.RadioButton
        Me.pRang = New System.Windows.Forms.Panel
        Me.picRang = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rBtnRang = New System.Windows.Forms.RadioButton
        Me.btnZakhirehTanzimat = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.gbSafhehAsly.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pAks.SuspendLayout()
        Me.pRang.SuspendLayout()
        CType(Me.picRang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSafhehAsly
        '
        Me.gbSafhehAsly.BackColor = System.Drawing.Color.Transparent
        Me.gbSafhehAsly.Controls.Add(Me.chOnTop)
        Me.gbSafhehAsly.Controls.Add(Me.chPakhshSeda)
        Me.gbSafhehAsly.Location = New System.Drawing.Point(312, 55)
        Me.gbSafhehAsly.Name = "gbSafhehAsly"
        Me.gbSafhehAsly.Size = New System.Drawing.Size(181, 74)
        Me.gbSafhehAsly.TabIndex = 0
        Me.gbSafhehAsly.TabStop = False
        Me.gbSafhehAsly.Text = "صفحه اصلی"
        '
        'chOnTop
        '
        Me.chOnTop.AutoSize = True
        Me.chOnTop.Location = New System.Drawing.Point(54, 43)
        Me.chOnTop.Name = "chOnTop"
        Me.chOnTop.Size = New System.Drawing.Size(117, 17)
        Me.chOnTop.TabIndex = 1
        Me.chOnTop.Text = "پنجره همیشه در جلو"
        Me.chOnTop.UseVisualStyleBackColor = True
        '
        'chPakhshSeda
        '
        Me.chPakhshSeda.AutoSize = True
        Me.chPakhshSeda.Location = New System.Drawing.Point(32, 20)
        Me.chPakhshSeda.Name = "chPakhshSeda"
        Me.chPakhshSeda.Size = New System.Drawing.Size(139, 17)
        Me.chPakhshSeda.TabIndex = 0
        Me.chPakhshSeda.Text = "پخش صدای روی دکمه ها"
        Me.chPakhshSeda.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rBtnFileSalaneh)
        Me.GroupBox1.Controls.Add(Me.cboTatbigh)
        Me.GroupBox1.Controls.Add(Me.rBtnGharadady)
        Me.GroupBox1.Location = New System.Drawing.Point(312, 135)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(181, 122)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "تاریخ هجری قمری"
        '
        'rBtnFileSalaneh
        '
        Me.rBtnFileSalaneh.AutoSize = True
        Me.rBtnFileSalaneh.Location = New System.Drawing.Point(47, 98)
        Me.rBtnFileSalaneh.Name = "rBtnFileSalaneh"
        Me.rBtnFileSalaneh.Size = New System.Drawing.Size(127, 17)
        Me.rBtnFileSalaneh.TabIndex = 2
        Me.rBtnFileSalaneh.TabStop = True
        Me.rBtnFileSalaneh.Text = "استفاده از فایل سالانه"
        Me.rBtnFileSalaneh.UseVisualStyleBackColor = True
        '
        'cboTatbigh
        '
        Me.cboTatbigh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTatbigh.Enabled = False
        Me.cboTatbigh.FormattingEnabled = True
        Me.cboTatbigh.Location = New System.Drawing.Point(32, 47)
        Me.cboTatbigh.Name = "cboTatbigh"
        Me.cboTatbigh.Size = New System.Drawing.Size(121, 21)
        Me.cboTatbigh.TabIndex = 1
        '
        'rBtnGharadady
        '
        Me.rBtnGharadady.AutoSize = True
        Me.rBtnGharadady.Location = New System.Drawing.Point(81, 20)
        Me.rBtnGharadady.Name = "rBtnGharadady"
        Me.rBtnGharadady.Size = New System.Drawing.Size(94, 17)
        Me.rBtnGharadady.TabIndex = 0
        Me.rBtnGharadady.TabStop = True
        Me.rBtnGharadady.Text = "تقویم قراردادی"
        Me.rBtnGharadady.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.chManba)
        Me.GroupBox2.Controls.Add(Me.pAks)
        Me.GroupBox2.Controls.Add(Me.rBtnAks)
        Me.GroupBox2.Controls.Add(Me.pRang)
        Me.GroupBox2.Controls.Add(Me.rBtnRang)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(303, 202)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "نمایش مطالب"
        '
        'chManba
        '
        Me.chManba.AutoSize = True
        Me.chManba.Location = New System.Drawing.Point(180, 178)
        Me.chManba.Name = "chManba"
        Me.chManba.Size = New System.Drawing.Size(117, 17)
        Me.chManba.TabIndex = 4
        Me.chManba.Text = "نمایش مسیر مطلب"
        Me.chManba.UseVisualStyleBackColor = True
        '
        'pAks
        '
        Me.pAks.Controls.Add(Me.btnJostejoo)
        Me.pAks.Controls.Add(Me.txtAddressAks)
        Me.pAks.Controls.Add(Me.Label2)
        Me.pAks.Enabled = False
        Me.pAks.Location = New System.Drawing.Point(6, 103)
        Me.pAks.Name = "pAks"
        Me.pAks.Size = New System.Drawing.Size(271, 62)
        Me.pAks.TabIndex = 3
        '
        'btnJostejoo
        '
        Me.btnJostejoo.Location = New System.Drawing.Point(233, 22)
        Me.btnJostejoo.Name = "btnJostejoo"
        Me.btnJostejoo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnJostejoo.Size = New System.Drawing.Size(30, 23)
        Me.btnJostejoo.TabIndex = 2
        Me.btnJostejoo.Text = "..."
        Me.btnJostejoo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJostejoo.UseVisualStyleBackColor = True
        '
        'txtAddressAks
        '
        Me.txtAddressAks.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAddressAks.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.txtAddressAks.Location = New System.Drawing.Point(9, 24)
        Me.txtAddressAks.Name = "txtAddressAks"
        Me.txtAddressAks.Size = New System.Drawing.Size(218, 21)
        Me.txtAddressAks.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(243, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "اندازه عکس انتخابی برابر 479 در 366 پیکسل باشد ."
        '
        'rBtnAks
        '
        Me.rBtnAks.AutoSize = True
        Me.rBtnAks.Location = New System.Drawing.Point(127, 80)
        Me.rBtnAks.Name = "rBtnAks"
        Me.rBtnAks.Size = New System.Drawing.Size(170, 17)
        Me.rBtnAks.TabIndex = 2
        Me.rBtnAks.TabStop = True
        Me.rBtnAks.Text = "استفاده از عکس به عنوان زمینه"
        Me.rBtnAks.UseVisualStyleBackColor = True
        '
        'pRang
        '
        Me.pRang.Controls.Add(Me.picRang)
        Me.pRang.Controls.Add(Me.Label1)
        Me.pRang.Enabled = False
        Me.pRang.Location = New System.Drawing.Point(6, 43)
        Me.pRang.Name = "pRang"
        Me.pRang.Size = New System.Drawing.Size(271, 31)
        Me.pRang.TabIndex = 1
        '
        'picRang
        '
        Me.picRang.BackColor = System.Drawing.Color.White
        Me.picRang.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picRang.Location = New System.Drawing.Point(9, 3)
        Me.picRang.Name = "picRang"
        Me.picRang.Size = New System.Drawing.Size(25, 25)
        Me.picRang.TabIndex = 1
        Me.picRang.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(221, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "برای انتخاب رنگ بر روی دکمه روبرو کلیک کنید ."
        '
        'rBtnRang
        '
        Me.rBtnRang.AutoSize = True
        Me.rBtnRang.Location = New System.Drawing.Point(136, 20)
        Me.rBtnRang.Name = "rBtnRang"
        Me.rBtnRang.Size = New System.Drawing.Size(161, 17)
        Me.rBtnRang.TabIndex = 0
        Me.rBtnRang.TabStop = True
        Me.rBtnRang.Text = "استفاده از رنگ به عنوان زمینه"
        Me.rBtnRang.UseVisualStyleBackColor = True
        '
        'btnZakhirehTanzimat
        '
        Me.btnZakhirehTanzimat.Location = New System.Drawing.Point(3, 262)
        Me.btnZakhirehTanzimat.Name = "btnZakhirehTanzimat"
        Me.btnZakhirehTanzimat.Size = New System.Drawing.Size(89, 23)
        Me.btnZakhirehTanzimat.TabIndex = 3
        Me.btnZakhirehTanzimat.Text = "ذخیره تنظیمات"
        Me.btnZakhirehTanzimat.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Tanzimat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.btnZakhirehTanzimat)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbSafhehAsly)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Tanzimat"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 288)
        Me.gbSafhehAsly.ResumeLayout(False)
        Me.gbSafhehAsly.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pAks.ResumeLayout(False)
        Me.pAks.PerformLayout()
        Me.pRang.ResumeLayout(False)
        Me.pRang.PerformLayout()
        CType(Me.picRang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSafhehAsly As System.Windows.Forms.GroupBox
    Friend WithEvents chOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents chPakhshSeda As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rBtnFileSalaneh As System.Windows.Forms.RadioButton
    Friend WithEvents cboTatbigh As System.Windows.Forms.ComboBox
    Friend WithEvents rBtnGharadady As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pAks As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rBtnAks As System.Windows.Forms.RadioButton
    Friend WithEvents pRang As System.Windows.Forms.Panel
    Friend WithEvents picRang As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rBtnRang As System.Windows.Forms.RadioButton
    Friend WithEvents chManba As System.Windows.Forms.CheckBox
    Friend WithEvents btnJostejoo As System.Windows.Forms.Button
    Friend WithEvents txtAddressAks As System.Windows.Forms.TextBox
    Friend WithEvents btnZakhirehTanzimat As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
