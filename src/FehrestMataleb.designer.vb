<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FehrestMataleb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FehrestMataleb))
        Me.PanelPic = New System.Windows.Forms.Panel()
        Me.picSalamatLogo = New System.Windows.Forms.PictureBox()
        Me.picEdamehNavarLOgoSalamat = New System.Windows.Forms.PictureBox()
        Me.panelBtn = New System.Windows.Forms.Panel()
        Me.picAlaghehMandyha = New System.Windows.Forms.PictureBox()
        Me.lblMatlabTasadofy5 = New System.Windows.Forms.Label()
        Me.lblMatlabTasadofy4 = New System.Windows.Forms.Label()
        Me.lblMatlabTasadofy3 = New System.Windows.Forms.Label()
        Me.lblMatlabTasadofy2 = New System.Windows.Forms.Label()
        Me.lblMatlabTasadofy1 = New System.Windows.Forms.Label()
        Me.picNamyeshJostejoyeMataleb = New System.Windows.Forms.PictureBox()
        Me.btnOnvanMataleb4 = New System.Windows.Forms.Button()
        Me.btnOnvanMataleb3 = New System.Windows.Forms.Button()
        Me.btnOnvanMataleb2 = New System.Windows.Forms.Button()
        Me.btnOnvanMataleb1 = New System.Windows.Forms.Button()
        Me.TabNero10FehrestMataleb = New SalnamehSalamat.TabNero10()
        Me.NamayeshMataleb1 = New SalnamehSalamat.NamayeshMataleb()
        Me.Alaghemandyha1 = New SalnamehSalamat.Alaghemandyha()
        Me.ShortcutFehrestMataleb1 = New SalnamehSalamat.ShortcutFehrestMataleb()
        Me.JostojogarMataleb1 = New SalnamehSalamat.JostojogarMataleb()
        Me.PanelPic.SuspendLayout()
        CType(Me.picSalamatLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEdamehNavarLOgoSalamat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelBtn.SuspendLayout()
        CType(Me.picAlaghehMandyha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNamyeshJostejoyeMataleb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPic
        '
        Me.PanelPic.BackColor = System.Drawing.Color.White
        Me.PanelPic.Controls.Add(Me.picSalamatLogo)
        Me.PanelPic.Controls.Add(Me.picEdamehNavarLOgoSalamat)
        Me.PanelPic.Location = New System.Drawing.Point(0, 327)
        Me.PanelPic.Name = "PanelPic"
        Me.PanelPic.Size = New System.Drawing.Size(496, 93)
        Me.PanelPic.TabIndex = 9
        '
        'picSalamatLogo
        '
        Me.picSalamatLogo.Image = My.Resources.Resources.SalamatLogo
        Me.picSalamatLogo.Location = New System.Drawing.Point(1, 18)
        Me.picSalamatLogo.Name = "picSalamatLogo"
        Me.picSalamatLogo.Size = New System.Drawing.Size(75, 75)
        Me.picSalamatLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSalamatLogo.TabIndex = 9
        Me.picSalamatLogo.TabStop = False
        '
        'picEdamehNavarLOgoSalamat
        '
        Me.picEdamehNavarLOgoSalamat.BackColor = System.Drawing.Color.White
        Me.picEdamehNavarLOgoSalamat.Image = CType(resources.GetObject("picEdamehNavarLOgoSalamat.Image"), System.Drawing.Image)
        Me.picEdamehNavarLOgoSalamat.Location = New System.Drawing.Point(72, -1)
        Me.picEdamehNavarLOgoSalamat.Name = "picEdamehNavarLOgoSalamat"
        Me.picEdamehNavarLOgoSalamat.Size = New System.Drawing.Size(427, 94)
        Me.picEdamehNavarLOgoSalamat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picEdamehNavarLOgoSalamat.TabIndex = 10
        Me.picEdamehNavarLOgoSalamat.TabStop = False
        '
        'panelBtn
        '
        Me.panelBtn.BackColor = System.Drawing.Color.White
        Me.panelBtn.BackgroundImage = CType(resources.GetObject("panelBtn.BackgroundImage"), System.Drawing.Image)
        Me.panelBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelBtn.Controls.Add(Me.picAlaghehMandyha)
        Me.panelBtn.Controls.Add(Me.lblMatlabTasadofy5)
        Me.panelBtn.Controls.Add(Me.lblMatlabTasadofy4)
        Me.panelBtn.Controls.Add(Me.lblMatlabTasadofy3)
        Me.panelBtn.Controls.Add(Me.lblMatlabTasadofy2)
        Me.panelBtn.Controls.Add(Me.lblMatlabTasadofy1)
        Me.panelBtn.Controls.Add(Me.picNamyeshJostejoyeMataleb)
        Me.panelBtn.Controls.Add(Me.btnOnvanMataleb4)
        Me.panelBtn.Controls.Add(Me.btnOnvanMataleb3)
        Me.panelBtn.Controls.Add(Me.btnOnvanMataleb2)
        Me.panelBtn.Controls.Add(Me.btnOnvanMataleb1)
        Me.panelBtn.Location = New System.Drawing.Point(0, 72)
        Me.panelBtn.Name = "panelBtn"
        Me.panelBtn.Size = New System.Drawing.Size(496, 253)
        Me.panelBtn.TabIndex = 5
        '
        'picAlaghehMandyha
        '
        Me.picAlaghehMandyha.BackColor = System.Drawing.Color.Transparent
        Me.picAlaghehMandyha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picAlaghehMandyha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAlaghehMandyha.Image = My.Resources.Resources.Alaghehmandy1
        Me.picAlaghehMandyha.Location = New System.Drawing.Point(432, 168)
        Me.picAlaghehMandyha.Name = "picAlaghehMandyha"
        Me.picAlaghehMandyha.Size = New System.Drawing.Size(48, 48)
        Me.picAlaghehMandyha.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlaghehMandyha.TabIndex = 21
        Me.picAlaghehMandyha.TabStop = False
        '
        'lblMatlabTasadofy5
        '
        Me.lblMatlabTasadofy5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMatlabTasadofy5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMatlabTasadofy5.Location = New System.Drawing.Point(24, 148)
        Me.lblMatlabTasadofy5.Name = "lblMatlabTasadofy5"
        Me.lblMatlabTasadofy5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMatlabTasadofy5.Size = New System.Drawing.Size(449, 18)
        Me.lblMatlabTasadofy5.TabIndex = 20
        Me.lblMatlabTasadofy5.Text = "Label1"
        '
        'lblMatlabTasadofy4
        '
        Me.lblMatlabTasadofy4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMatlabTasadofy4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMatlabTasadofy4.Location = New System.Drawing.Point(24, 130)
        Me.lblMatlabTasadofy4.Name = "lblMatlabTasadofy4"
        Me.lblMatlabTasadofy4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMatlabTasadofy4.Size = New System.Drawing.Size(449, 18)
        Me.lblMatlabTasadofy4.TabIndex = 19
        Me.lblMatlabTasadofy4.Text = "Label1"
        '
        'lblMatlabTasadofy3
        '
        Me.lblMatlabTasadofy3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMatlabTasadofy3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMatlabTasadofy3.Location = New System.Drawing.Point(24, 112)
        Me.lblMatlabTasadofy3.Name = "lblMatlabTasadofy3"
        Me.lblMatlabTasadofy3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMatlabTasadofy3.Size = New System.Drawing.Size(449, 18)
        Me.lblMatlabTasadofy3.TabIndex = 18
        Me.lblMatlabTasadofy3.Text = "Label1"
        '
        'lblMatlabTasadofy2
        '
        Me.lblMatlabTasadofy2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMatlabTasadofy2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMatlabTasadofy2.Location = New System.Drawing.Point(24, 94)
        Me.lblMatlabTasadofy2.Name = "lblMatlabTasadofy2"
        Me.lblMatlabTasadofy2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMatlabTasadofy2.Size = New System.Drawing.Size(449, 18)
        Me.lblMatlabTasadofy2.TabIndex = 17
        Me.lblMatlabTasadofy2.Text = "Label1"
        '
        'lblMatlabTasadofy1
        '
        Me.lblMatlabTasadofy1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMatlabTasadofy1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMatlabTasadofy1.Location = New System.Drawing.Point(24, 76)
        Me.lblMatlabTasadofy1.Name = "lblMatlabTasadofy1"
        Me.lblMatlabTasadofy1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMatlabTasadofy1.Size = New System.Drawing.Size(449, 18)
        Me.lblMatlabTasadofy1.TabIndex = 16
        Me.lblMatlabTasadofy1.Text = "Label1"
        '
        'picNamyeshJostejoyeMataleb
        '
        Me.picNamyeshJostejoyeMataleb.BackColor = System.Drawing.Color.Transparent
        Me.picNamyeshJostejoyeMataleb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picNamyeshJostejoyeMataleb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picNamyeshJostejoyeMataleb.Image = CType(resources.GetObject("picNamyeshJostejoyeMataleb.Image"), System.Drawing.Image)
        Me.picNamyeshJostejoyeMataleb.Location = New System.Drawing.Point(16, 168)
        Me.picNamyeshJostejoyeMataleb.Name = "picNamyeshJostejoyeMataleb"
        Me.picNamyeshJostejoyeMataleb.Size = New System.Drawing.Size(48, 48)
        Me.picNamyeshJostejoyeMataleb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNamyeshJostejoyeMataleb.TabIndex = 9
        Me.picNamyeshJostejoyeMataleb.TabStop = False
        '
        'btnOnvanMataleb4
        '
        Me.btnOnvanMataleb4.BackgroundImage = CType(resources.GetObject("btnOnvanMataleb4.BackgroundImage"), System.Drawing.Image)
        Me.btnOnvanMataleb4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOnvanMataleb4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOnvanMataleb4.FlatAppearance.BorderSize = 0
        Me.btnOnvanMataleb4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOnvanMataleb4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOnvanMataleb4.ForeColor = System.Drawing.Color.MintCream
        Me.btnOnvanMataleb4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOnvanMataleb4.Location = New System.Drawing.Point(24, 218)
        Me.btnOnvanMataleb4.MaximumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb4.MinimumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb4.Name = "btnOnvanMataleb4"
        Me.btnOnvanMataleb4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnOnvanMataleb4.Size = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb4.TabIndex = 8
        Me.btnOnvanMataleb4.UseVisualStyleBackColor = True
        '
        'btnOnvanMataleb3
        '
        Me.btnOnvanMataleb3.BackgroundImage = My.Resources.Resources.BackBtnZirFehrestMatalebPishfarz
        Me.btnOnvanMataleb3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOnvanMataleb3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOnvanMataleb3.FlatAppearance.BorderSize = 0
        Me.btnOnvanMataleb3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOnvanMataleb3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOnvanMataleb3.ForeColor = System.Drawing.Color.MintCream
        Me.btnOnvanMataleb3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnOnvanMataleb3.Location = New System.Drawing.Point(293, 218)
        Me.btnOnvanMataleb3.MaximumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb3.MinimumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb3.Name = "btnOnvanMataleb3"
        Me.btnOnvanMataleb3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnOnvanMataleb3.Size = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb3.TabIndex = 7
        Me.btnOnvanMataleb3.UseVisualStyleBackColor = True
        '
        'btnOnvanMataleb2
        '
        Me.btnOnvanMataleb2.BackgroundImage = My.Resources.Resources.BackBtnBalaFehrestMatalebPishfarz
        Me.btnOnvanMataleb2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOnvanMataleb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOnvanMataleb2.FlatAppearance.BorderSize = 0
        Me.btnOnvanMataleb2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOnvanMataleb2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOnvanMataleb2.ForeColor = System.Drawing.Color.MintCream
        Me.btnOnvanMataleb2.Location = New System.Drawing.Point(24, 11)
        Me.btnOnvanMataleb2.MaximumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb2.MinimumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb2.Name = "btnOnvanMataleb2"
        Me.btnOnvanMataleb2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnOnvanMataleb2.Size = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb2.TabIndex = 6
        Me.btnOnvanMataleb2.UseVisualStyleBackColor = True
        '
        'btnOnvanMataleb1
        '
        Me.btnOnvanMataleb1.BackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb1.BackgroundImage = My.Resources.Resources.BackBtnBalaFehrestMatalebPishfarz
        Me.btnOnvanMataleb1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOnvanMataleb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOnvanMataleb1.FlatAppearance.BorderSize = 0
        Me.btnOnvanMataleb1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOnvanMataleb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOnvanMataleb1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnOnvanMataleb1.ForeColor = System.Drawing.Color.MintCream
        Me.btnOnvanMataleb1.Location = New System.Drawing.Point(293, 11)
        Me.btnOnvanMataleb1.MaximumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb1.MinimumSize = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb1.Name = "btnOnvanMataleb1"
        Me.btnOnvanMataleb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnOnvanMataleb1.Size = New System.Drawing.Size(180, 31)
        Me.btnOnvanMataleb1.TabIndex = 5
        Me.btnOnvanMataleb1.UseVisualStyleBackColor = False
        '
        'TabNero10FehrestMataleb
        '
        Me.TabNero10FehrestMataleb.BackgroundImage = CType(resources.GetObject("TabNero10FehrestMataleb.BackgroundImage"), System.Drawing.Image)
        Me.TabNero10FehrestMataleb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabNero10FehrestMataleb.Font = New System.Drawing.Font("Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TabNero10FehrestMataleb.FontTab1 = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TabNero10FehrestMataleb.FontTab2 = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TabNero10FehrestMataleb.FontTab3 = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TabNero10FehrestMataleb.FontTab4 = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TabNero10FehrestMataleb.ImageTab1 = CType(resources.GetObject("TabNero10FehrestMataleb.ImageTab1"), System.Drawing.Image)
        Me.TabNero10FehrestMataleb.ImageTab2 = CType(resources.GetObject("TabNero10FehrestMataleb.ImageTab2"), System.Drawing.Image)
        Me.TabNero10FehrestMataleb.ImageTab3 = CType(resources.GetObject("TabNero10FehrestMataleb.ImageTab3"), System.Drawing.Image)
        Me.TabNero10FehrestMataleb.ImageTab4 = CType(resources.GetObject("TabNero10FehrestMataleb.ImageTab4"), System.Drawing.Image)
        Me.TabNero10FehrestMataleb.Location = New System.Drawing.Point(0, 0)
        Me.TabNero10FehrestMataleb.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TabNero10FehrestMataleb.Name = "TabNero10FehrestMataleb"
        Me.TabNero10FehrestMataleb.RangNevshtehTabha = System.Drawing.Color.White
        Me.TabNero10FehrestMataleb.SedaPakhshSahvad = True
        Me.TabNero10FehrestMataleb.Size = New System.Drawing.Size(496, 72)
        Me.TabNero10FehrestMataleb.TabIndex = 11
        Me.TabNero10FehrestMataleb.TedadTabha = 4
        Me.TabNero10FehrestMataleb.TextTab1 = ""
        Me.TabNero10FehrestMataleb.TextTab2 = ""
        Me.TabNero10FehrestMataleb.TextTab3 = ""
        Me.TabNero10FehrestMataleb.TextTab4 = ""
        '
        'NamayeshMataleb1
        '
        Me.NamayeshMataleb1.BackColor = System.Drawing.Color.DimGray
        Me.NamayeshMataleb1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NamayeshMataleb1.Location = New System.Drawing.Point(0, 0)
        Me.NamayeshMataleb1.Name = "NamayeshMataleb1"
        Me.NamayeshMataleb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NamayeshMataleb1.Size = New System.Drawing.Size(496, 427)
        Me.NamayeshMataleb1.TabIndex = 10
        Me.NamayeshMataleb1.Visible = False
        '
        'Alaghemandyha1
        '
        Me.Alaghemandyha1.BackColor = System.Drawing.Color.Black
        Me.Alaghemandyha1.Location = New System.Drawing.Point(0, 68)
        Me.Alaghemandyha1.Name = "Alaghemandyha1"
        Me.Alaghemandyha1.Size = New System.Drawing.Size(496, 353)
        Me.Alaghemandyha1.TabIndex = 12
        '
        'ShortcutFehrestMataleb1
        '
        Me.ShortcutFehrestMataleb1.BackgroundImage = CType(resources.GetObject("ShortcutFehrestMataleb1.BackgroundImage"), System.Drawing.Image)
        Me.ShortcutFehrestMataleb1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ShortcutFehrestMataleb1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ShortcutFehrestMataleb1.FontTab1 = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ShortcutFehrestMataleb1.FontTab2 = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ShortcutFehrestMataleb1.FontTab3 = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ShortcutFehrestMataleb1.FontTab4 = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ShortcutFehrestMataleb1.ImageTab1 = Nothing
        Me.ShortcutFehrestMataleb1.ImageTab2 = Nothing
        Me.ShortcutFehrestMataleb1.ImageTab3 = Nothing
        Me.ShortcutFehrestMataleb1.ImageTab4 = Nothing
        Me.ShortcutFehrestMataleb1.Location = New System.Drawing.Point(0, 70)
        Me.ShortcutFehrestMataleb1.Name = "ShortcutFehrestMataleb1"
        Me.ShortcutFehrestMataleb1.RangNevshtehTabha = System.Drawing.SystemColors.ControlText
        Me.ShortcutFehrestMataleb1.SedaPakhshSahvad = True
        Me.ShortcutFehrestMataleb1.Size = New System.Drawing.Size(496, 29)
        Me.ShortcutFehrestMataleb1.TabIndex = 24
        Me.ShortcutFehrestMataleb1.TedadTabha = 4
        Me.ShortcutFehrestMataleb1.TextTab1 = ""
        Me.ShortcutFehrestMataleb1.TextTab2 = ""
        Me.ShortcutFehrestMataleb1.TextTab3 = ""
        Me.ShortcutFehrestMataleb1.TextTab4 = ""
        '
        'JostojogarMataleb1
        '
        Me.JostojogarMataleb1.BackColor = System.Drawing.Color.Black
        Me.JostojogarMataleb1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.JostojogarMataleb1.Location = New System.Drawing.Point(0, 97)
        Me.JostojogarMataleb1.Name = "JostojogarMataleb1"
        Me.JostojogarMataleb1.NoveAndazeh = SalnamehSalamat.JostojogarMataleb.NoveAndazehSafheSafheh.Bozorg
        Me.JostojogarMataleb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.JostojogarMataleb1.Size = New System.Drawing.Size(496, 330)
        Me.JostojogarMataleb1.TabIndex = 23
        Me.JostojogarMataleb1.Visible = False
        '
        'FehrestMataleb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panelBtn)
        Me.Controls.Add(Me.PanelPic)
        Me.Controls.Add(Me.TabNero10FehrestMataleb)
        Me.Controls.Add(Me.NamayeshMataleb1)
        Me.Controls.Add(Me.Alaghemandyha1)
        Me.Controls.Add(Me.ShortcutFehrestMataleb1)
        Me.Controls.Add(Me.JostojogarMataleb1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FehrestMataleb"
        Me.Size = New System.Drawing.Size(496, 420)
        Me.PanelPic.ResumeLayout(False)
        Me.PanelPic.PerformLayout()
        CType(Me.picSalamatLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEdamehNavarLOgoSalamat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelBtn.ResumeLayout(False)
        Me.panelBtn.PerformLayout()
        CType(Me.picAlaghehMandyha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNamyeshJostejoyeMataleb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelBtn As System.Windows.Forms.Panel
    Friend WithEvents btnOnvanMataleb4 As System.Windows.Forms.Button
    Friend WithEvents btnOnvanMataleb3 As System.Windows.Forms.Button
    Friend WithEvents btnOnvanMataleb2 As System.Windows.Forms.Button
    Friend WithEvents btnOnvanMataleb1 As System.Windows.Forms.Button
    Friend WithEvents PanelPic As System.Windows.Forms.Panel
    Friend WithEvents picEdamehNavarLOgoSalamat As System.Windows.Forms.PictureBox
    Friend WithEvents picSalamatLogo As System.Windows.Forms.PictureBox
    Friend WithEvents NamayeshMataleb1 As SalnamehSalamat.NamayeshMataleb
    Friend WithEvents picNamyeshJostejoyeMataleb As System.Windows.Forms.PictureBox
    Friend WithEvents lblMatlabTasadofy5 As System.Windows.Forms.Label
    Friend WithEvents lblMatlabTasadofy4 As System.Windows.Forms.Label
    Friend WithEvents lblMatlabTasadofy3 As System.Windows.Forms.Label
    Friend WithEvents lblMatlabTasadofy2 As System.Windows.Forms.Label
    Friend WithEvents lblMatlabTasadofy1 As System.Windows.Forms.Label
    Friend WithEvents TabNero10FehrestMataleb As SalnamehSalamat.TabNero10
    Friend WithEvents picAlaghehMandyha As System.Windows.Forms.PictureBox
    Friend WithEvents Alaghemandyha1 As SalnamehSalamat.Alaghemandyha
    Friend WithEvents JostojogarMataleb1 As SalnamehSalamat.JostojogarMataleb
    Friend WithEvents ShortcutFehrestMataleb1 As SalnamehSalamat.ShortcutFehrestMataleb

End Class
