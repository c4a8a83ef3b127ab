Partial Class MohasebehShakhesha
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MohasebehShakhesha))
        Me.btnVaznIdehal = New System.Windows.Forms.Button
        Me.btnTodeyeBadan = New System.Windows.Forms.Button
        Me.btnCharbyeBAdan = New System.Windows.Forms.Button
        Me.btnMasrafKalory = New System.Windows.Forms.Button
        Me.btnTodeyeAzoleh = New System.Windows.Forms.Button
        Me.btnTaeinJoseh = New System.Windows.Forms.Button
        Me.PanelVaznIdehal = New System.Windows.Forms.Panel
        Me.txtGhadBroka = New System.Windows.Forms.TextBox
        Me.btnMohasebehBroka = New System.Windows.Forms.Button
        Me.cboJensiatBroka = New System.Windows.Forms.ComboBox
        Me.txtGhadDovom = New System.Windows.Forms.TextBox
        Me.btnMohasebehDovom = New System.Windows.Forms.Button
        Me.cboJensiatDovom = New System.Windows.Forms.ComboBox
        Me.txtGhadAval = New System.Windows.Forms.TextBox
        Me.lblVaznKarbar = New System.Windows.Forms.Label
        Me.btnMohasebehAval = New System.Windows.Forms.Button
        Me.cboJensiatAval = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelCharbyBadan = New System.Windows.Forms.Panel
        Me.lblVaznCharby = New System.Windows.Forms.Label
        Me.lblNeveshteyVaznCharby = New System.Windows.Forms.Label
        Me.lblDarsadCharby = New System.Windows.Forms.Label
        Me.btnVaznCharbyBadan2 = New System.Windows.Forms.Button
        Me.cboJensiat2CharbyBadan = New System.Windows.Forms.ComboBox
        Me.txtVazn2CharbyBadan = New System.Windows.Forms.TextBox
        Me.txtGhadCharbyBadan = New System.Windows.Forms.TextBox
        Me.txtSen = New System.Windows.Forms.TextBox
        Me.cboJensiat1CharbyBadan = New System.Windows.Forms.ComboBox
        Me.txtVazn1CharbyBadan = New System.Windows.Forms.TextBox
        Me.btnVaznCharbyBadan1 = New System.Windows.Forms.Button
        Me.txtDorKamarCharbyBadan = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PanelTodeyeBadan = New System.Windows.Forms.Panel
        Me.lblTosiehBarayBMI = New System.Windows.Forms.Label
        Me.lblBMI = New System.Windows.Forms.Label
        Me.txtVaznBMI = New System.Windows.Forms.TextBox
        Me.btnMohasebehTodeyBadan = New System.Windows.Forms.Button
        Me.txtGhadBMI = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtVAznMasrafKalory = New System.Windows.Forms.TextBox
        Me.txtGhadMasrafKalory = New System.Windows.Forms.TextBox
        Me.txtSenMasrafKaolry = New System.Windows.Forms.TextBox
        Me.txtVazn2TodeyeAzoleh = New System.Windows.Forms.TextBox
        Me.txtGhad1TodeyeAzoleh = New System.Windows.Forms.TextBox
        Me.txtVazn1TodeyeAzoleh = New System.Windows.Forms.TextBox
        Me.txtDorKamarTodeyeAzoleh = New System.Windows.Forms.TextBox
        Me.txtVazn3TodeyeAzolehSathBadan = New System.Windows.Forms.TextBox
        Me.txtGhad3TodeyeAzolehSathBadan = New System.Windows.Forms.TextBox
        Me.txtMochDastTaeinJoseh = New System.Windows.Forms.TextBox
        Me.txtGhadTaeinJoseh = New System.Windows.Forms.TextBox
        Me.PanelMasrafKalory = New System.Windows.Forms.Panel
        Me.lblMasrafKaloriRozaneh = New System.Windows.Forms.Label
        Me.btnMohasebehMasrafKalory = New System.Windows.Forms.Button
        Me.cboJensiatMasrafKalory = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PanelTodeyeAzoleh = New System.Windows.Forms.Panel
        Me.lblJavabTodeyeAzolehSathBadan = New System.Windows.Forms.Label
        Me.btnMohasebehTodeyeAzolehSathBadan = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblJavabTodeyeAzoleh2 = New System.Windows.Forms.Label
        Me.lblJavabTodeyeAzoleh1 = New System.Windows.Forms.Label
        Me.btnMohasebehTodeyeAzoleh2 = New System.Windows.Forms.Button
        Me.cboJensiat2TodeyeAzoleh = New System.Windows.Forms.ComboBox
        Me.cboJensiat1TodeyeAzoleh = New System.Windows.Forms.ComboBox
        Me.btnMohasebehTodeyeAzoleh1 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.PanelTaeinJoseh = New System.Windows.Forms.Panel
        Me.lblJavabTaeinJoseh = New System.Windows.Forms.Label
        Me.btnMohasebehTaeinJoseh = New System.Windows.Forms.Button
        Me.cboJensiatTaeinJoseh = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblBargasht = New System.Windows.Forms.Label
        Me.PanelVaznIdehal.SuspendLayout()
        Me.PanelCharbyBadan.SuspendLayout()
        Me.PanelTodeyeBadan.SuspendLayout()
        Me.PanelMasrafKalory.SuspendLayout()
        Me.PanelTodeyeAzoleh.SuspendLayout()
        Me.PanelTaeinJoseh.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnVaznIdehal
        '
        Me.btnVaznIdehal.BackgroundImage = My.Resources.Resources.btnEntekhabShakhesPishfarz
        Me.btnVaznIdehal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnVaznIdehal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVaznIdehal.FlatAppearance.BorderSize = 0
        Me.btnVaznIdehal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnVaznIdehal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnVaznIdehal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVaznIdehal.ForeColor = System.Drawing.Color.White
        Me.btnVaznIdehal.Location = New System.Drawing.Point(388, 33)
        Me.btnVaznIdehal.Name = "btnVaznIdehal"
        Me.btnVaznIdehal.Size = New System.Drawing.Size(97, 36)
        Me.btnVaznIdehal.TabIndex = 0
        Me.btnVaznIdehal.Text = "وزن ایده آل"
        Me.btnVaznIdehal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVaznIdehal.UseVisualStyleBackColor = True
        '
        'btnTodeyeBadan
        '
        Me.btnTodeyeBadan.BackgroundImage = My.Resources.Resources.btnEntekhabShakhesPishfarz
        Me.btnTodeyeBadan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnTodeyeBadan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTodeyeBadan.FlatAppearance.BorderSize = 0
        Me.btnTodeyeBadan.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTodeyeBadan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTodeyeBadan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTodeyeBadan.ForeColor = System.Drawing.Color.White
        Me.btnTodeyeBadan.Location = New System.Drawing.Point(388, 73)
        Me.btnTodeyeBadan.Name = "btnTodeyeBadan"
        Me.btnTodeyeBadan.Size = New System.Drawing.Size(97, 36)
        Me.btnTodeyeBadan.TabIndex = 1
        Me.btnTodeyeBadan.Text = "تـوده ی بــدن"
        Me.btnTodeyeBadan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTodeyeBadan.UseVisualStyleBackColor = True
        '
        'btnCharbyeBAdan
        '
        Me.btnCharbyeBAdan.BackgroundImage = My.Resources.Resources.btnEntekhabShakhesPishfarz
        Me.btnCharbyeBAdan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCharbyeBAdan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCharbyeBAdan.FlatAppearance.BorderSize = 0
        Me.btnCharbyeBAdan.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnCharbyeBAdan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCharbyeBAdan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCharbyeBAdan.ForeColor = System.Drawing.Color.White
        Me.btnCharbyeBAdan.Location = New System.Drawing.Point(388, 113)
        Me.btnCharbyeBAdan.Name = "btnCharbyeBAdan"
        Me.btnCharbyeBAdan.Size = New System.Drawing.Size(97, 36)
        Me.btnCharbyeBAdan.TabIndex = 2
        Me.btnCharbyeBAdan.Text = "چــربی بــدن"
        Me.btnCharbyeBAdan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCharbyeBAdan.UseVisualStyleBackColor = True
        '
        'btnMasrafKalory
        '
        Me.btnMasrafKalory.BackgroundImage = My.Resources.Resources.btnEntekhabShakhesPishfarz
        Me.btnMasrafKalory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnMasrafKalory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMasrafKalory.FlatAppearance.BorderSize = 0
        Me.btnMasrafKalory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnMasrafKalory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMasrafKalory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMasrafKalory.ForeColor = System.Drawing.Color.White
        Me.btnMasrafKalory.Location = New System.Drawing.Point(388, 153)
        Me.btnMasrafKalory.Name = "btnMasrafKalory"
        Me.btnMasrafKalory.Size = New System.Drawing.Size(97, 36)
        Me.btnMasrafKalory.TabIndex = 3
        Me.btnMasrafKalory.Text = "مصرف کالری"
        Me.btnMasrafKalory.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMasrafKalory.UseVisualStyleBackColor = True
        '
        'btnTodeyeAzoleh
        '
        Me.btnTodeyeAzoleh.BackgroundImage = My.Resources.Resources.btnEntekhabShakhesPishfarz
        Me.btnTodeyeAzoleh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnTodeyeAzoleh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTodeyeAzoleh.FlatAppearance.BorderSize = 0
        Me.btnTodeyeAzoleh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTodeyeAzoleh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTodeyeAzoleh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTodeyeAzoleh.ForeColor = System.Drawing.Color.White
        Me.btnTodeyeAzoleh.Location = New System.Drawing.Point(388, 193)
        Me.btnTodeyeAzoleh.Name = "btnTodeyeAzoleh"
        Me.btnTodeyeAzoleh.Size = New System.Drawing.Size(97, 36)
        Me.btnTodeyeAzoleh.TabIndex = 4
        Me.btnTodeyeAzoleh.Text = "توده ی عضله"
        Me.btnTodeyeAzoleh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTodeyeAzoleh.UseVisualStyleBackColor = True
        '
        'btnTaeinJoseh
        '
        Me.btnTaeinJoseh.BackgroundImage = My.Resources.Resources.btnEntekhabShakhesPishfarz
        Me.btnTaeinJoseh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnTaeinJoseh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTaeinJoseh.FlatAppearance.BorderSize = 0
        Me.btnTaeinJoseh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTaeinJoseh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTaeinJoseh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTaeinJoseh.ForeColor = System.Drawing.Color.White
        Me.btnTaeinJoseh.Location = New System.Drawing.Point(388, 233)
        Me.btnTaeinJoseh.Name = "btnTaeinJoseh"
        Me.btnTaeinJoseh.Size = New System.Drawing.Size(97, 36)
        Me.btnTaeinJoseh.TabIndex = 5
        Me.btnTaeinJoseh.Text = "تعــیین جــثه"
        Me.btnTaeinJoseh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTaeinJoseh.UseVisualStyleBackColor = True
        '
        'PanelVaznIdehal
        '
        Me.PanelVaznIdehal.BackColor = System.Drawing.Color.Transparent
        Me.PanelVaznIdehal.Controls.Add(Me.txtGhadBroka)
        Me.PanelVaznIdehal.Controls.Add(Me.btnMohasebehBroka)
        Me.PanelVaznIdehal.Controls.Add(Me.cboJensiatBroka)
        Me.PanelVaznIdehal.Controls.Add(Me.txtGhadDovom)
        Me.PanelVaznIdehal.Controls.Add(Me.btnMohasebehDovom)
        Me.PanelVaznIdehal.Controls.Add(Me.cboJensiatDovom)
        Me.PanelVaznIdehal.Controls.Add(Me.txtGhadAval)
        Me.PanelVaznIdehal.Controls.Add(Me.lblVaznKarbar)
        Me.PanelVaznIdehal.Controls.Add(Me.btnMohasebehAval)
        Me.PanelVaznIdehal.Controls.Add(Me.cboJensiatAval)
        Me.PanelVaznIdehal.Controls.Add(Me.Label4)
        Me.PanelVaznIdehal.Controls.Add(Me.Label3)
        Me.PanelVaznIdehal.Controls.Add(Me.Label2)
        Me.PanelVaznIdehal.Controls.Add(Me.Label1)
        Me.PanelVaznIdehal.Location = New System.Drawing.Point(13, 33)
        Me.PanelVaznIdehal.Name = "PanelVaznIdehal"
        Me.PanelVaznIdehal.Size = New System.Drawing.Size(369, 236)
        Me.PanelVaznIdehal.TabIndex = 6
        '
        'txtGhadBroka
        '
        Me.txtGhadBroka.Location = New System.Drawing.Point(13, 122)
        Me.txtGhadBroka.Name = "txtGhadBroka"
        Me.txtGhadBroka.Size = New System.Drawing.Size(85, 21)
        Me.txtGhadBroka.TabIndex = 14
        Me.txtGhadBroka.Text = "قد (سانتی متر)"
        Me.txtGhadBroka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadBroka, "قد (سانتی متر)")
        '
        'btnMohasebehBroka
        '
        Me.btnMohasebehBroka.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehBroka.Location = New System.Drawing.Point(13, 149)
        Me.btnMohasebehBroka.Name = "btnMohasebehBroka"
        Me.btnMohasebehBroka.Size = New System.Drawing.Size(85, 23)
        Me.btnMohasebehBroka.TabIndex = 13
        Me.btnMohasebehBroka.Text = "محاسبه"
        Me.btnMohasebehBroka.UseVisualStyleBackColor = True
        '
        'cboJensiatBroka
        '
        Me.cboJensiatBroka.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiatBroka.FormattingEnabled = True
        Me.cboJensiatBroka.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiatBroka.Location = New System.Drawing.Point(13, 95)
        Me.cboJensiatBroka.Name = "cboJensiatBroka"
        Me.cboJensiatBroka.Size = New System.Drawing.Size(85, 21)
        Me.cboJensiatBroka.TabIndex = 12
        '
        'txtGhadDovom
        '
        Me.txtGhadDovom.Location = New System.Drawing.Point(145, 122)
        Me.txtGhadDovom.Name = "txtGhadDovom"
        Me.txtGhadDovom.Size = New System.Drawing.Size(85, 21)
        Me.txtGhadDovom.TabIndex = 11
        Me.txtGhadDovom.Text = "قد (سانتی متر)"
        Me.txtGhadDovom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadDovom, "قد (سانتی متر)")
        '
        'btnMohasebehDovom
        '
        Me.btnMohasebehDovom.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehDovom.Location = New System.Drawing.Point(145, 149)
        Me.btnMohasebehDovom.Name = "btnMohasebehDovom"
        Me.btnMohasebehDovom.Size = New System.Drawing.Size(85, 23)
        Me.btnMohasebehDovom.TabIndex = 10
        Me.btnMohasebehDovom.Text = "محاسبه"
        Me.btnMohasebehDovom.UseVisualStyleBackColor = True
        '
        'cboJensiatDovom
        '
        Me.cboJensiatDovom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiatDovom.FormattingEnabled = True
        Me.cboJensiatDovom.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiatDovom.Location = New System.Drawing.Point(145, 95)
        Me.cboJensiatDovom.Name = "cboJensiatDovom"
        Me.cboJensiatDovom.Size = New System.Drawing.Size(85, 21)
        Me.cboJensiatDovom.TabIndex = 9
        '
        'txtGhadAval
        '
        Me.txtGhadAval.Location = New System.Drawing.Point(271, 122)
        Me.txtGhadAval.Name = "txtGhadAval"
        Me.txtGhadAval.Size = New System.Drawing.Size(85, 21)
        Me.txtGhadAval.TabIndex = 8
        Me.txtGhadAval.Text = "قد (سانتی متر)"
        Me.txtGhadAval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadAval, "قد (سانتی متر)")
        '
        'lblVaznKarbar
        '
        Me.lblVaznKarbar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblVaznKarbar.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.lblVaznKarbar.Location = New System.Drawing.Point(3, 180)
        Me.lblVaznKarbar.Name = "lblVaznKarbar"
        Me.lblVaznKarbar.Size = New System.Drawing.Size(363, 53)
        Me.lblVaznKarbar.TabIndex = 7
        Me.lblVaznKarbar.Visible = False
        '
        'btnMohasebehAval
        '
        Me.btnMohasebehAval.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehAval.Location = New System.Drawing.Point(271, 149)
        Me.btnMohasebehAval.Name = "btnMohasebehAval"
        Me.btnMohasebehAval.Size = New System.Drawing.Size(85, 23)
        Me.btnMohasebehAval.TabIndex = 6
        Me.btnMohasebehAval.Text = "محاسبه"
        Me.btnMohasebehAval.UseVisualStyleBackColor = True
        '
        'cboJensiatAval
        '
        Me.cboJensiatAval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiatAval.FormattingEnabled = True
        Me.cboJensiatAval.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiatAval.Location = New System.Drawing.Point(271, 95)
        Me.cboJensiatAval.Name = "cboJensiatAval"
        Me.cboJensiatAval.Size = New System.Drawing.Size(85, 21)
        Me.cboJensiatAval.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label4.Location = New System.Drawing.Point(23, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "فرمول بروکا"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label3.Location = New System.Drawing.Point(119, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "فرمول دوم" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(برای جثه های متوسط)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label2.Location = New System.Drawing.Point(286, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "فرمول اول"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(363, 45)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "وزن ایده آل بدن : شاخصی می باشد که وزن ایده آل و مطلوب شما را تعیین می کند. برای م" & _
            "حاسبه ی وزن ایده آلتان از یکی از روش های موجود استفاده نمایید."
        '
        'PanelCharbyBadan
        '
        Me.PanelCharbyBadan.BackColor = System.Drawing.Color.Transparent
        Me.PanelCharbyBadan.Controls.Add(Me.lblVaznCharby)
        Me.PanelCharbyBadan.Controls.Add(Me.lblNeveshteyVaznCharby)
        Me.PanelCharbyBadan.Controls.Add(Me.lblDarsadCharby)
        Me.PanelCharbyBadan.Controls.Add(Me.btnVaznCharbyBadan2)
        Me.PanelCharbyBadan.Controls.Add(Me.cboJensiat2CharbyBadan)
        Me.PanelCharbyBadan.Controls.Add(Me.txtVazn2CharbyBadan)
        Me.PanelCharbyBadan.Controls.Add(Me.txtGhadCharbyBadan)
        Me.PanelCharbyBadan.Controls.Add(Me.txtSen)
        Me.PanelCharbyBadan.Controls.Add(Me.cboJensiat1CharbyBadan)
        Me.PanelCharbyBadan.Controls.Add(Me.txtVazn1CharbyBadan)
        Me.PanelCharbyBadan.Controls.Add(Me.btnVaznCharbyBadan1)
        Me.PanelCharbyBadan.Controls.Add(Me.txtDorKamarCharbyBadan)
        Me.PanelCharbyBadan.Controls.Add(Me.Label10)
        Me.PanelCharbyBadan.Controls.Add(Me.Label12)
        Me.PanelCharbyBadan.Location = New System.Drawing.Point(13, 33)
        Me.PanelCharbyBadan.Name = "PanelCharbyBadan"
        Me.PanelCharbyBadan.Size = New System.Drawing.Size(369, 236)
        Me.PanelCharbyBadan.TabIndex = 9
        '
        'lblVaznCharby
        '
        Me.lblVaznCharby.ForeColor = System.Drawing.Color.Lavender
        Me.lblVaznCharby.Location = New System.Drawing.Point(23, 212)
        Me.lblVaznCharby.Name = "lblVaznCharby"
        Me.lblVaznCharby.Size = New System.Drawing.Size(334, 13)
        Me.lblVaznCharby.TabIndex = 24
        Me.lblVaznCharby.Text = "Label6"
        Me.lblVaznCharby.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblVaznCharby.Visible = False
        '
        'lblNeveshteyVaznCharby
        '
        Me.lblNeveshteyVaznCharby.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNeveshteyVaznCharby.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblNeveshteyVaznCharby.Location = New System.Drawing.Point(23, 175)
        Me.lblNeveshteyVaznCharby.Name = "lblNeveshteyVaznCharby"
        Me.lblNeveshteyVaznCharby.Size = New System.Drawing.Size(334, 37)
        Me.lblNeveshteyVaznCharby.TabIndex = 23
        Me.lblNeveshteyVaznCharby.Text = "نوشته یوزن چربی"
        Me.lblNeveshteyVaznCharby.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNeveshteyVaznCharby.Visible = False
        '
        'lblDarsadCharby
        '
        Me.lblDarsadCharby.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblDarsadCharby.Location = New System.Drawing.Point(23, 157)
        Me.lblDarsadCharby.Name = "lblDarsadCharby"
        Me.lblDarsadCharby.Size = New System.Drawing.Size(334, 13)
        Me.lblDarsadCharby.TabIndex = 22
        Me.lblDarsadCharby.Text = "Label7"
        Me.lblDarsadCharby.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDarsadCharby.Visible = False
        '
        'btnVaznCharbyBadan2
        '
        Me.btnVaznCharbyBadan2.ForeColor = System.Drawing.Color.Black
        Me.btnVaznCharbyBadan2.Location = New System.Drawing.Point(104, 122)
        Me.btnVaznCharbyBadan2.Name = "btnVaznCharbyBadan2"
        Me.btnVaznCharbyBadan2.Size = New System.Drawing.Size(171, 21)
        Me.btnVaznCharbyBadan2.TabIndex = 16
        Me.btnVaznCharbyBadan2.Text = "وزن  و درصد چربی بدن"
        Me.btnVaznCharbyBadan2.UseVisualStyleBackColor = True
        '
        'cboJensiat2CharbyBadan
        '
        Me.cboJensiat2CharbyBadan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiat2CharbyBadan.FormattingEnabled = True
        Me.cboJensiat2CharbyBadan.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiat2CharbyBadan.Location = New System.Drawing.Point(23, 95)
        Me.cboJensiat2CharbyBadan.Name = "cboJensiat2CharbyBadan"
        Me.cboJensiat2CharbyBadan.Size = New System.Drawing.Size(70, 21)
        Me.cboJensiat2CharbyBadan.TabIndex = 15
        '
        'txtVazn2CharbyBadan
        '
        Me.txtVazn2CharbyBadan.Location = New System.Drawing.Point(106, 95)
        Me.txtVazn2CharbyBadan.Name = "txtVazn2CharbyBadan"
        Me.txtVazn2CharbyBadan.Size = New System.Drawing.Size(78, 21)
        Me.txtVazn2CharbyBadan.TabIndex = 14
        Me.txtVazn2CharbyBadan.Text = "وزن (کیلوگرم)"
        Me.txtVazn2CharbyBadan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVazn2CharbyBadan, "وزن (کیلوگرم)")
        '
        'txtGhadCharbyBadan
        '
        Me.txtGhadCharbyBadan.Location = New System.Drawing.Point(197, 95)
        Me.txtGhadCharbyBadan.Name = "txtGhadCharbyBadan"
        Me.txtGhadCharbyBadan.Size = New System.Drawing.Size(78, 21)
        Me.txtGhadCharbyBadan.TabIndex = 13
        Me.txtGhadCharbyBadan.Text = "قد (سانتی متر)"
        Me.txtGhadCharbyBadan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadCharbyBadan, "قد (سانتی متر)")
        '
        'txtSen
        '
        Me.txtSen.Location = New System.Drawing.Point(288, 95)
        Me.txtSen.Name = "txtSen"
        Me.txtSen.Size = New System.Drawing.Size(67, 21)
        Me.txtSen.TabIndex = 12
        Me.txtSen.Text = "سن"
        Me.txtSen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtSen, "سن")
        '
        'cboJensiat1CharbyBadan
        '
        Me.cboJensiat1CharbyBadan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiat1CharbyBadan.FormattingEnabled = True
        Me.cboJensiat1CharbyBadan.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiat1CharbyBadan.Location = New System.Drawing.Point(23, 39)
        Me.cboJensiat1CharbyBadan.Name = "cboJensiat1CharbyBadan"
        Me.cboJensiat1CharbyBadan.Size = New System.Drawing.Size(70, 21)
        Me.cboJensiat1CharbyBadan.TabIndex = 10
        '
        'txtVazn1CharbyBadan
        '
        Me.txtVazn1CharbyBadan.Location = New System.Drawing.Point(286, 39)
        Me.txtVazn1CharbyBadan.Name = "txtVazn1CharbyBadan"
        Me.txtVazn1CharbyBadan.Size = New System.Drawing.Size(71, 21)
        Me.txtVazn1CharbyBadan.TabIndex = 8
        Me.txtVazn1CharbyBadan.Text = "وزن (کیلوگرم)"
        Me.txtVazn1CharbyBadan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVazn1CharbyBadan, "وزن (کیلوگرم)")
        '
        'btnVaznCharbyBadan1
        '
        Me.btnVaznCharbyBadan1.ForeColor = System.Drawing.Color.Black
        Me.btnVaznCharbyBadan1.Location = New System.Drawing.Point(104, 68)
        Me.btnVaznCharbyBadan1.Name = "btnVaznCharbyBadan1"
        Me.btnVaznCharbyBadan1.Size = New System.Drawing.Size(171, 21)
        Me.btnVaznCharbyBadan1.TabIndex = 11
        Me.btnVaznCharbyBadan1.Text = "وزن و درصد چربی بدن"
        Me.btnVaznCharbyBadan1.UseVisualStyleBackColor = True
        '
        'txtDorKamarCharbyBadan
        '
        Me.txtDorKamarCharbyBadan.Location = New System.Drawing.Point(136, 39)
        Me.txtDorKamarCharbyBadan.Name = "txtDorKamarCharbyBadan"
        Me.txtDorKamarCharbyBadan.Size = New System.Drawing.Size(103, 21)
        Me.txtDorKamarCharbyBadan.TabIndex = 9
        Me.txtDorKamarCharbyBadan.Text = "دور کمر (سانتی متر)"
        Me.txtDorKamarCharbyBadan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtDorKamarCharbyBadan, "دور کمر (سانتی متر)")
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Label10.Location = New System.Drawing.Point(3, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(334, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Visible = False
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(363, 31)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "شاخص چربی بدن : این شاخص میزان چربی بدن  شما را اندازه گیری می کند .  یکی از روش " & _
            "های موجود را می توانید استفاده کنید ."
        '
        'PanelTodeyeBadan
        '
        Me.PanelTodeyeBadan.BackColor = System.Drawing.Color.Transparent
        Me.PanelTodeyeBadan.Controls.Add(Me.lblTosiehBarayBMI)
        Me.PanelTodeyeBadan.Controls.Add(Me.lblBMI)
        Me.PanelTodeyeBadan.Controls.Add(Me.txtVaznBMI)
        Me.PanelTodeyeBadan.Controls.Add(Me.btnMohasebehTodeyBadan)
        Me.PanelTodeyeBadan.Controls.Add(Me.txtGhadBMI)
        Me.PanelTodeyeBadan.Controls.Add(Me.Label5)
        Me.PanelTodeyeBadan.Controls.Add(Me.Label8)
        Me.PanelTodeyeBadan.Controls.Add(Me.Label9)
        Me.PanelTodeyeBadan.Location = New System.Drawing.Point(13, 33)
        Me.PanelTodeyeBadan.Name = "PanelTodeyeBadan"
        Me.PanelTodeyeBadan.Size = New System.Drawing.Size(369, 236)
        Me.PanelTodeyeBadan.TabIndex = 10
        '
        'lblTosiehBarayBMI
        '
        Me.lblTosiehBarayBMI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTosiehBarayBMI.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lblTosiehBarayBMI.Location = New System.Drawing.Point(17, 181)
        Me.lblTosiehBarayBMI.Name = "lblTosiehBarayBMI"
        Me.lblTosiehBarayBMI.Size = New System.Drawing.Size(340, 52)
        Me.lblTosiehBarayBMI.TabIndex = 13
        Me.lblTosiehBarayBMI.Text = "Label6"
        Me.lblTosiehBarayBMI.Visible = False
        '
        'lblBMI
        '
        Me.lblBMI.ForeColor = System.Drawing.Color.SkyBlue
        Me.lblBMI.Location = New System.Drawing.Point(17, 159)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(343, 13)
        Me.lblBMI.TabIndex = 12
        Me.lblBMI.Text = "Label6"
        Me.lblBMI.Visible = False
        '
        'txtVaznBMI
        '
        Me.txtVaznBMI.Location = New System.Drawing.Point(145, 122)
        Me.txtVaznBMI.Name = "txtVaznBMI"
        Me.txtVaznBMI.Size = New System.Drawing.Size(85, 21)
        Me.txtVaznBMI.TabIndex = 11
        Me.txtVaznBMI.Text = "وزن (کیلوگرم)"
        Me.txtVaznBMI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVaznBMI, "وزن (کیلوگرم)")
        '
        'btnMohasebehTodeyBadan
        '
        Me.btnMohasebehTodeyBadan.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehTodeyBadan.Location = New System.Drawing.Point(23, 122)
        Me.btnMohasebehTodeyBadan.Name = "btnMohasebehTodeyBadan"
        Me.btnMohasebehTodeyBadan.Size = New System.Drawing.Size(85, 23)
        Me.btnMohasebehTodeyBadan.TabIndex = 10
        Me.btnMohasebehTodeyBadan.Text = "محاسبه"
        Me.btnMohasebehTodeyBadan.UseVisualStyleBackColor = True
        '
        'txtGhadBMI
        '
        Me.txtGhadBMI.Location = New System.Drawing.Point(271, 122)
        Me.txtGhadBMI.Name = "txtGhadBMI"
        Me.txtGhadBMI.Size = New System.Drawing.Size(85, 21)
        Me.txtGhadBMI.TabIndex = 8
        Me.txtGhadBMI.Text = "قد (سانتی متر)"
        Me.txtGhadBMI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadBMI, "قد (سانتی متر)")
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Label5.Location = New System.Drawing.Point(3, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(363, 53)
        Me.Label5.TabIndex = 7
        Me.Label5.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label8.Location = New System.Drawing.Point(17, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(291, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "وزن را بر حسب کیلوگرم و قد را بر حسب سانتی متر وارد کنید ."
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(363, 71)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'txtVAznMasrafKalory
        '
        Me.txtVAznMasrafKalory.Location = New System.Drawing.Point(106, 95)
        Me.txtVAznMasrafKalory.Name = "txtVAznMasrafKalory"
        Me.txtVAznMasrafKalory.Size = New System.Drawing.Size(78, 21)
        Me.txtVAznMasrafKalory.TabIndex = 14
        Me.txtVAznMasrafKalory.Text = "وزن (کیلوگرم)"
        Me.txtVAznMasrafKalory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVAznMasrafKalory, "وزن (کیلوگرم)")
        '
        'txtGhadMasrafKalory
        '
        Me.txtGhadMasrafKalory.Location = New System.Drawing.Point(197, 95)
        Me.txtGhadMasrafKalory.Name = "txtGhadMasrafKalory"
        Me.txtGhadMasrafKalory.Size = New System.Drawing.Size(78, 21)
        Me.txtGhadMasrafKalory.TabIndex = 13
        Me.txtGhadMasrafKalory.Text = "قد (سانتی متر)"
        Me.txtGhadMasrafKalory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadMasrafKalory, "قد (سانتی متر)")
        '
        'txtSenMasrafKaolry
        '
        Me.txtSenMasrafKaolry.Location = New System.Drawing.Point(288, 95)
        Me.txtSenMasrafKaolry.Name = "txtSenMasrafKaolry"
        Me.txtSenMasrafKaolry.Size = New System.Drawing.Size(67, 21)
        Me.txtSenMasrafKaolry.TabIndex = 12
        Me.txtSenMasrafKaolry.Text = "سن"
        Me.txtSenMasrafKaolry.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtSenMasrafKaolry, "سن")
        '
        'txtVazn2TodeyeAzoleh
        '
        Me.txtVazn2TodeyeAzoleh.Location = New System.Drawing.Point(290, 95)
        Me.txtVazn2TodeyeAzoleh.Name = "txtVazn2TodeyeAzoleh"
        Me.txtVazn2TodeyeAzoleh.Size = New System.Drawing.Size(71, 21)
        Me.txtVazn2TodeyeAzoleh.TabIndex = 13
        Me.txtVazn2TodeyeAzoleh.Text = "وزن (کیلوگرم)"
        Me.txtVazn2TodeyeAzoleh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVazn2TodeyeAzoleh, "وزن (کیلوگرم)")
        '
        'txtGhad1TodeyeAzoleh
        '
        Me.txtGhad1TodeyeAzoleh.Location = New System.Drawing.Point(179, 95)
        Me.txtGhad1TodeyeAzoleh.Name = "txtGhad1TodeyeAzoleh"
        Me.txtGhad1TodeyeAzoleh.Size = New System.Drawing.Size(103, 21)
        Me.txtGhad1TodeyeAzoleh.TabIndex = 14
        Me.txtGhad1TodeyeAzoleh.Text = "قد (سانتی متر)"
        Me.txtGhad1TodeyeAzoleh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhad1TodeyeAzoleh, "قد (سانتی متر)")
        '
        'txtVazn1TodeyeAzoleh
        '
        Me.txtVazn1TodeyeAzoleh.Location = New System.Drawing.Point(290, 38)
        Me.txtVazn1TodeyeAzoleh.Name = "txtVazn1TodeyeAzoleh"
        Me.txtVazn1TodeyeAzoleh.Size = New System.Drawing.Size(71, 21)
        Me.txtVazn1TodeyeAzoleh.TabIndex = 8
        Me.txtVazn1TodeyeAzoleh.Text = "وزن (کیلوگرم)"
        Me.txtVazn1TodeyeAzoleh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVazn1TodeyeAzoleh, "وزن (کیلوگرم)")
        '
        'txtDorKamarTodeyeAzoleh
        '
        Me.txtDorKamarTodeyeAzoleh.Location = New System.Drawing.Point(179, 38)
        Me.txtDorKamarTodeyeAzoleh.Name = "txtDorKamarTodeyeAzoleh"
        Me.txtDorKamarTodeyeAzoleh.Size = New System.Drawing.Size(103, 21)
        Me.txtDorKamarTodeyeAzoleh.TabIndex = 9
        Me.txtDorKamarTodeyeAzoleh.Text = "دور کمر (سانتی متر)"
        Me.txtDorKamarTodeyeAzoleh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtDorKamarTodeyeAzoleh, "دور کمر (سانتی متر)")
        '
        'txtVazn3TodeyeAzolehSathBadan
        '
        Me.txtVazn3TodeyeAzolehSathBadan.Location = New System.Drawing.Point(290, 188)
        Me.txtVazn3TodeyeAzolehSathBadan.Name = "txtVazn3TodeyeAzolehSathBadan"
        Me.txtVazn3TodeyeAzolehSathBadan.Size = New System.Drawing.Size(71, 21)
        Me.txtVazn3TodeyeAzolehSathBadan.TabIndex = 25
        Me.txtVazn3TodeyeAzolehSathBadan.Text = "وزن (کیلوگرم)"
        Me.txtVazn3TodeyeAzolehSathBadan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVazn3TodeyeAzolehSathBadan, "وزن (کیلوگرم)")
        '
        'txtGhad3TodeyeAzolehSathBadan
        '
        Me.txtGhad3TodeyeAzolehSathBadan.Location = New System.Drawing.Point(179, 188)
        Me.txtGhad3TodeyeAzolehSathBadan.Name = "txtGhad3TodeyeAzolehSathBadan"
        Me.txtGhad3TodeyeAzolehSathBadan.Size = New System.Drawing.Size(103, 21)
        Me.txtGhad3TodeyeAzolehSathBadan.TabIndex = 26
        Me.txtGhad3TodeyeAzolehSathBadan.Text = "قد (سانتی متر)"
        Me.txtGhad3TodeyeAzolehSathBadan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhad3TodeyeAzolehSathBadan, "قد (سانتی متر)")
        '
        'txtMochDastTaeinJoseh
        '
        Me.txtMochDastTaeinJoseh.Location = New System.Drawing.Point(121, 96)
        Me.txtMochDastTaeinJoseh.Name = "txtMochDastTaeinJoseh"
        Me.txtMochDastTaeinJoseh.Size = New System.Drawing.Size(124, 21)
        Me.txtMochDastTaeinJoseh.TabIndex = 14
        Me.txtMochDastTaeinJoseh.Text = "مچ دست (سانتی متر)"
        Me.txtMochDastTaeinJoseh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMochDastTaeinJoseh, "مچ دست (سانتی متر)")
        '
        'txtGhadTaeinJoseh
        '
        Me.txtGhadTaeinJoseh.Location = New System.Drawing.Point(282, 96)
        Me.txtGhadTaeinJoseh.Name = "txtGhadTaeinJoseh"
        Me.txtGhadTaeinJoseh.Size = New System.Drawing.Size(78, 21)
        Me.txtGhadTaeinJoseh.TabIndex = 13
        Me.txtGhadTaeinJoseh.Text = "قد (سانتی متر)"
        Me.txtGhadTaeinJoseh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtGhadTaeinJoseh, "قد (سانتی متر)")
        '
        'PanelMasrafKalory
        '
        Me.PanelMasrafKalory.BackColor = System.Drawing.Color.Transparent
        Me.PanelMasrafKalory.Controls.Add(Me.lblMasrafKaloriRozaneh)
        Me.PanelMasrafKalory.Controls.Add(Me.btnMohasebehMasrafKalory)
        Me.PanelMasrafKalory.Controls.Add(Me.cboJensiatMasrafKalory)
        Me.PanelMasrafKalory.Controls.Add(Me.txtVAznMasrafKalory)
        Me.PanelMasrafKalory.Controls.Add(Me.txtGhadMasrafKalory)
        Me.PanelMasrafKalory.Controls.Add(Me.txtSenMasrafKaolry)
        Me.PanelMasrafKalory.Controls.Add(Me.Label13)
        Me.PanelMasrafKalory.Controls.Add(Me.Label14)
        Me.PanelMasrafKalory.Location = New System.Drawing.Point(13, 33)
        Me.PanelMasrafKalory.Name = "PanelMasrafKalory"
        Me.PanelMasrafKalory.Size = New System.Drawing.Size(369, 236)
        Me.PanelMasrafKalory.TabIndex = 11
        '
        'lblMasrafKaloriRozaneh
        '
        Me.lblMasrafKaloriRozaneh.ForeColor = System.Drawing.Color.Lavender
        Me.lblMasrafKaloriRozaneh.Location = New System.Drawing.Point(23, 182)
        Me.lblMasrafKaloriRozaneh.Name = "lblMasrafKaloriRozaneh"
        Me.lblMasrafKaloriRozaneh.Size = New System.Drawing.Size(334, 13)
        Me.lblMasrafKaloriRozaneh.TabIndex = 24
        Me.lblMasrafKaloriRozaneh.Text = "Label6"
        Me.lblMasrafKaloriRozaneh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMasrafKaloriRozaneh.Visible = False
        '
        'btnMohasebehMasrafKalory
        '
        Me.btnMohasebehMasrafKalory.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehMasrafKalory.Location = New System.Drawing.Point(104, 122)
        Me.btnMohasebehMasrafKalory.Name = "btnMohasebehMasrafKalory"
        Me.btnMohasebehMasrafKalory.Size = New System.Drawing.Size(171, 21)
        Me.btnMohasebehMasrafKalory.TabIndex = 16
        Me.btnMohasebehMasrafKalory.Text = "محاسبه ی مصرف کالری"
        Me.btnMohasebehMasrafKalory.UseVisualStyleBackColor = True
        '
        'cboJensiatMasrafKalory
        '
        Me.cboJensiatMasrafKalory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiatMasrafKalory.FormattingEnabled = True
        Me.cboJensiatMasrafKalory.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiatMasrafKalory.Location = New System.Drawing.Point(23, 95)
        Me.cboJensiatMasrafKalory.Name = "cboJensiatMasrafKalory"
        Me.cboJensiatMasrafKalory.Size = New System.Drawing.Size(70, 21)
        Me.cboJensiatMasrafKalory.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Label13.Location = New System.Drawing.Point(3, 180)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(334, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(363, 31)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "شاخص متابولیسم پایه:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "این شاخص حـداقل کـالـری مـورد نـیاز در طی 24 ساعت را تعیین می کند"
        '
        'PanelTodeyeAzoleh
        '
        Me.PanelTodeyeAzoleh.BackColor = System.Drawing.Color.Transparent
        Me.PanelTodeyeAzoleh.Controls.Add(Me.lblJavabTodeyeAzolehSathBadan)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.btnMohasebehTodeyeAzolehSathBadan)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.txtVazn3TodeyeAzolehSathBadan)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.txtGhad3TodeyeAzolehSathBadan)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.Label6)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.lblJavabTodeyeAzoleh2)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.lblJavabTodeyeAzoleh1)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.btnMohasebehTodeyeAzoleh2)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.cboJensiat2TodeyeAzoleh)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.txtVazn2TodeyeAzoleh)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.txtGhad1TodeyeAzoleh)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.cboJensiat1TodeyeAzoleh)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.txtVazn1TodeyeAzoleh)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.btnMohasebehTodeyeAzoleh1)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.txtDorKamarTodeyeAzoleh)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.Label15)
        Me.PanelTodeyeAzoleh.Controls.Add(Me.Label16)
        Me.PanelTodeyeAzoleh.Location = New System.Drawing.Point(13, 33)
        Me.PanelTodeyeAzoleh.Name = "PanelTodeyeAzoleh"
        Me.PanelTodeyeAzoleh.Size = New System.Drawing.Size(369, 236)
        Me.PanelTodeyeAzoleh.TabIndex = 12
        '
        'lblJavabTodeyeAzolehSathBadan
        '
        Me.lblJavabTodeyeAzolehSathBadan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblJavabTodeyeAzolehSathBadan.ForeColor = System.Drawing.Color.MediumSpringGreen
        Me.lblJavabTodeyeAzolehSathBadan.Location = New System.Drawing.Point(6, 212)
        Me.lblJavabTodeyeAzolehSathBadan.Name = "lblJavabTodeyeAzolehSathBadan"
        Me.lblJavabTodeyeAzolehSathBadan.Size = New System.Drawing.Size(355, 13)
        Me.lblJavabTodeyeAzolehSathBadan.TabIndex = 28
        Me.lblJavabTodeyeAzolehSathBadan.Text = "جواب توده ی عضله فرمول دوم"
        Me.lblJavabTodeyeAzolehSathBadan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblJavabTodeyeAzolehSathBadan.Visible = False
        '
        'btnMohasebehTodeyeAzolehSathBadan
        '
        Me.btnMohasebehTodeyeAzolehSathBadan.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehTodeyeAzolehSathBadan.Location = New System.Drawing.Point(6, 188)
        Me.btnMohasebehTodeyeAzolehSathBadan.Name = "btnMohasebehTodeyeAzolehSathBadan"
        Me.btnMohasebehTodeyeAzolehSathBadan.Size = New System.Drawing.Size(87, 21)
        Me.btnMohasebehTodeyeAzolehSathBadan.TabIndex = 27
        Me.btnMohasebehTodeyeAzolehSathBadan.Text = "محاسبه"
        Me.btnMohasebehTodeyeAzolehSathBadan.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(13, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(351, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "مساحت سطح بدن: این شاخص مساحت سطح بدن شما را تعیین می کند"
        '
        'lblJavabTodeyeAzoleh2
        '
        Me.lblJavabTodeyeAzoleh2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblJavabTodeyeAzoleh2.ForeColor = System.Drawing.Color.MediumSpringGreen
        Me.lblJavabTodeyeAzoleh2.Location = New System.Drawing.Point(6, 119)
        Me.lblJavabTodeyeAzoleh2.Name = "lblJavabTodeyeAzoleh2"
        Me.lblJavabTodeyeAzoleh2.Size = New System.Drawing.Size(355, 13)
        Me.lblJavabTodeyeAzoleh2.TabIndex = 23
        Me.lblJavabTodeyeAzoleh2.Text = "جواب توده ی عضله فرمول دوم"
        Me.lblJavabTodeyeAzoleh2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblJavabTodeyeAzoleh2.Visible = False
        '
        'lblJavabTodeyeAzoleh1
        '
        Me.lblJavabTodeyeAzoleh1.ForeColor = System.Drawing.Color.MediumSpringGreen
        Me.lblJavabTodeyeAzoleh1.Location = New System.Drawing.Point(6, 63)
        Me.lblJavabTodeyeAzoleh1.Name = "lblJavabTodeyeAzoleh1"
        Me.lblJavabTodeyeAzoleh1.Size = New System.Drawing.Size(355, 13)
        Me.lblJavabTodeyeAzoleh1.TabIndex = 22
        Me.lblJavabTodeyeAzoleh1.Text = "جواب توده ی عضله فرمول اول"
        Me.lblJavabTodeyeAzoleh1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblJavabTodeyeAzoleh1.Visible = False
        '
        'btnMohasebehTodeyeAzoleh2
        '
        Me.btnMohasebehTodeyeAzoleh2.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehTodeyeAzoleh2.Location = New System.Drawing.Point(6, 95)
        Me.btnMohasebehTodeyeAzoleh2.Name = "btnMohasebehTodeyeAzoleh2"
        Me.btnMohasebehTodeyeAzoleh2.Size = New System.Drawing.Size(87, 21)
        Me.btnMohasebehTodeyeAzoleh2.TabIndex = 16
        Me.btnMohasebehTodeyeAzoleh2.Text = "محاسبه"
        Me.btnMohasebehTodeyeAzoleh2.UseVisualStyleBackColor = True
        '
        'cboJensiat2TodeyeAzoleh
        '
        Me.cboJensiat2TodeyeAzoleh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiat2TodeyeAzoleh.FormattingEnabled = True
        Me.cboJensiat2TodeyeAzoleh.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiat2TodeyeAzoleh.Location = New System.Drawing.Point(101, 95)
        Me.cboJensiat2TodeyeAzoleh.Name = "cboJensiat2TodeyeAzoleh"
        Me.cboJensiat2TodeyeAzoleh.Size = New System.Drawing.Size(70, 21)
        Me.cboJensiat2TodeyeAzoleh.TabIndex = 15
        '
        'cboJensiat1TodeyeAzoleh
        '
        Me.cboJensiat1TodeyeAzoleh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiat1TodeyeAzoleh.FormattingEnabled = True
        Me.cboJensiat1TodeyeAzoleh.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiat1TodeyeAzoleh.Location = New System.Drawing.Point(101, 38)
        Me.cboJensiat1TodeyeAzoleh.Name = "cboJensiat1TodeyeAzoleh"
        Me.cboJensiat1TodeyeAzoleh.Size = New System.Drawing.Size(70, 21)
        Me.cboJensiat1TodeyeAzoleh.TabIndex = 10
        '
        'btnMohasebehTodeyeAzoleh1
        '
        Me.btnMohasebehTodeyeAzoleh1.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehTodeyeAzoleh1.Location = New System.Drawing.Point(6, 38)
        Me.btnMohasebehTodeyeAzoleh1.Name = "btnMohasebehTodeyeAzoleh1"
        Me.btnMohasebehTodeyeAzoleh1.Size = New System.Drawing.Size(87, 21)
        Me.btnMohasebehTodeyeAzoleh1.TabIndex = 11
        Me.btnMohasebehTodeyeAzoleh1.Text = "محاسبه"
        Me.btnMohasebehTodeyeAzoleh1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Label15.Location = New System.Drawing.Point(3, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(334, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(363, 31)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "شاخص توده عضله: ایـن شـاخـص میـزان وزن شـما را بـدون در نـظر گـرفـتـن چـربـی مشخ" & _
            "ص می کند ؛ می توانید یکی از روش های زیر را انتخاب کنید :"
        '
        'PanelTaeinJoseh
        '
        Me.PanelTaeinJoseh.BackColor = System.Drawing.Color.Transparent
        Me.PanelTaeinJoseh.Controls.Add(Me.lblJavabTaeinJoseh)
        Me.PanelTaeinJoseh.Controls.Add(Me.btnMohasebehTaeinJoseh)
        Me.PanelTaeinJoseh.Controls.Add(Me.cboJensiatTaeinJoseh)
        Me.PanelTaeinJoseh.Controls.Add(Me.txtMochDastTaeinJoseh)
        Me.PanelTaeinJoseh.Controls.Add(Me.txtGhadTaeinJoseh)
        Me.PanelTaeinJoseh.Controls.Add(Me.Label11)
        Me.PanelTaeinJoseh.Controls.Add(Me.Label17)
        Me.PanelTaeinJoseh.Location = New System.Drawing.Point(13, 33)
        Me.PanelTaeinJoseh.Name = "PanelTaeinJoseh"
        Me.PanelTaeinJoseh.Size = New System.Drawing.Size(369, 236)
        Me.PanelTaeinJoseh.TabIndex = 13
        '
        'lblJavabTaeinJoseh
        '
        Me.lblJavabTaeinJoseh.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblJavabTaeinJoseh.Location = New System.Drawing.Point(6, 182)
        Me.lblJavabTaeinJoseh.Name = "lblJavabTaeinJoseh"
        Me.lblJavabTaeinJoseh.Size = New System.Drawing.Size(357, 13)
        Me.lblJavabTaeinJoseh.TabIndex = 24
        Me.lblJavabTaeinJoseh.Text = "Label6"
        Me.lblJavabTaeinJoseh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblJavabTaeinJoseh.Visible = False
        '
        'btnMohasebehTaeinJoseh
        '
        Me.btnMohasebehTaeinJoseh.ForeColor = System.Drawing.Color.Black
        Me.btnMohasebehTaeinJoseh.Location = New System.Drawing.Point(121, 135)
        Me.btnMohasebehTaeinJoseh.Name = "btnMohasebehTaeinJoseh"
        Me.btnMohasebehTaeinJoseh.Size = New System.Drawing.Size(124, 21)
        Me.btnMohasebehTaeinJoseh.TabIndex = 16
        Me.btnMohasebehTaeinJoseh.Text = "تعیین جثه"
        Me.btnMohasebehTaeinJoseh.UseVisualStyleBackColor = True
        '
        'cboJensiatTaeinJoseh
        '
        Me.cboJensiatTaeinJoseh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiatTaeinJoseh.FormattingEnabled = True
        Me.cboJensiatTaeinJoseh.Items.AddRange(New Object() {"مردان", "زنان"})
        Me.cboJensiatTaeinJoseh.Location = New System.Drawing.Point(6, 96)
        Me.cboJensiatTaeinJoseh.Name = "cboJensiatTaeinJoseh"
        Me.cboJensiatTaeinJoseh.Size = New System.Drawing.Size(78, 21)
        Me.cboJensiatTaeinJoseh.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.Label11.Location = New System.Drawing.Point(3, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(334, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Visible = False
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(3, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(363, 60)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "تعیین جثه: این شاخص به شما نشان میدهد که جثه شما کوچک,متوسط و یا بزرگ میباشد." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "تو" & _
            "جه : اندازه ی قد و مچ دست باید بر حسب سانتی متر وارد شود ."
        '
        'lblBargasht
        '
        Me.lblBargasht.AutoSize = True
        Me.lblBargasht.BackColor = System.Drawing.Color.Transparent
        Me.lblBargasht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBargasht.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblBargasht.Location = New System.Drawing.Point(16, 8)
        Me.lblBargasht.Name = "lblBargasht"
        Me.lblBargasht.Size = New System.Drawing.Size(45, 14)
        Me.lblBargasht.TabIndex = 15
        Me.lblBargasht.Text = "برگشت"
        '
        'MohasebehShakhesha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.lblBargasht)
        Me.Controls.Add(Me.PanelTaeinJoseh)
        Me.Controls.Add(Me.PanelTodeyeAzoleh)
        Me.Controls.Add(Me.PanelMasrafKalory)
        Me.Controls.Add(Me.PanelCharbyBadan)
        Me.Controls.Add(Me.PanelTodeyeBadan)
        Me.Controls.Add(Me.PanelVaznIdehal)
        Me.Controls.Add(Me.btnTaeinJoseh)
        Me.Controls.Add(Me.btnTodeyeAzoleh)
        Me.Controls.Add(Me.btnMasrafKalory)
        Me.Controls.Add(Me.btnCharbyeBAdan)
        Me.Controls.Add(Me.btnTodeyeBadan)
        Me.Controls.Add(Me.btnVaznIdehal)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "MohasebehShakhesha"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(497, 288)
        Me.PanelVaznIdehal.ResumeLayout(False)
        Me.PanelVaznIdehal.PerformLayout()
        Me.PanelCharbyBadan.ResumeLayout(False)
        Me.PanelCharbyBadan.PerformLayout()
        Me.PanelTodeyeBadan.ResumeLayout(False)
        Me.PanelTodeyeBadan.PerformLayout()
        Me.PanelMasrafKalory.ResumeLayout(False)
        Me.PanelMasrafKalory.PerformLayout()
        Me.PanelTodeyeAzoleh.ResumeLayout(False)
        Me.PanelTodeyeAzoleh.PerformLayout()
        Me.PanelTaeinJoseh.ResumeLayout(False)
        Me.PanelTaeinJoseh.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
