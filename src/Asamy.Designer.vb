<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Asamy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Asamy))
        Me.PanelEtellatAsamy = New System.Windows.Forms.Panel
        Me.picPishfarzAsamy = New System.Windows.Forms.PictureBox
        Me.lblRisheh = New System.Windows.Forms.Label
        Me.lblManyEsm = New System.Windows.Forms.Label
        Me.lblNam = New System.Windows.Forms.Label
        Me.cboJensiat = New System.Windows.Forms.ComboBox
        Me.cboAlefba = New System.Windows.Forms.ComboBox
        Me.cboJostejoo = New System.Windows.Forms.ComboBox
        Me.picJostejoo = New System.Windows.Forms.PictureBox
        Me.PanelEtellatAsamy.SuspendLayout()
        CType(Me.picPishfarzAsamy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJostejoo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEtellatAsamy
        '
        Me.PanelEtellatAsamy.BackgroundImage = CType(resources.GetObject("PanelEtellatAsamy.BackgroundImage"), System.Drawing.Image)
        Me.PanelEtellatAsamy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEtellatAsamy.Controls.Add(Me.picPishfarzAsamy)
        Me.PanelEtellatAsamy.Controls.Add(Me.lblRisheh)
        Me.PanelEtellatAsamy.Controls.Add(Me.lblManyEsm)
        Me.PanelEtellatAsamy.Controls.Add(Me.lblNam)
        Me.PanelEtellatAsamy.Location = New System.Drawing.Point(0, 0)
        Me.PanelEtellatAsamy.Name = "PanelEtellatAsamy"
        Me.PanelEtellatAsamy.Size = New System.Drawing.Size(380, 251)
        Me.PanelEtellatAsamy.TabIndex = 0
        '
        'picPishfarzAsamy
        '
        Me.picPishfarzAsamy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picPishfarzAsamy.Image = CType(resources.GetObject("picPishfarzAsamy.Image"), System.Drawing.Image)
        Me.picPishfarzAsamy.Location = New System.Drawing.Point(0, 0)
        Me.picPishfarzAsamy.Name = "picPishfarzAsamy"
        Me.picPishfarzAsamy.Size = New System.Drawing.Size(380, 251)
        Me.picPishfarzAsamy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPishfarzAsamy.TabIndex = 3
        Me.picPishfarzAsamy.TabStop = False
        Me.picPishfarzAsamy.Visible = False
        '
        'lblRisheh
        '
        Me.lblRisheh.BackColor = System.Drawing.Color.Transparent
        Me.lblRisheh.ForeColor = System.Drawing.Color.White
        Me.lblRisheh.Location = New System.Drawing.Point(59, 224)
        Me.lblRisheh.Name = "lblRisheh"
        Me.lblRisheh.Size = New System.Drawing.Size(269, 13)
        Me.lblRisheh.TabIndex = 2
        Me.lblRisheh.Text = "ریشه"
        Me.lblRisheh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblManyEsm
        '
        Me.lblManyEsm.BackColor = System.Drawing.Color.Transparent
        Me.lblManyEsm.ForeColor = System.Drawing.Color.White
        Me.lblManyEsm.Location = New System.Drawing.Point(61, 113)
        Me.lblManyEsm.Name = "lblManyEsm"
        Me.lblManyEsm.Size = New System.Drawing.Size(270, 73)
        Me.lblManyEsm.TabIndex = 1
        Me.lblManyEsm.Text = "معنی اسم"
        Me.lblManyEsm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNam
        '
        Me.lblNam.BackColor = System.Drawing.Color.Transparent
        Me.lblNam.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNam.ForeColor = System.Drawing.Color.White
        Me.lblNam.Location = New System.Drawing.Point(57, 44)
        Me.lblNam.Name = "lblNam"
        Me.lblNam.Size = New System.Drawing.Size(275, 13)
        Me.lblNam.TabIndex = 0
        Me.lblNam.Text = "نام"
        Me.lblNam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboJensiat
        '
        Me.cboJensiat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJensiat.FormattingEnabled = True
        Me.cboJensiat.Items.AddRange(New Object() {"پسرانه", "دخترانه"})
        Me.cboJensiat.Location = New System.Drawing.Point(381, 1)
        Me.cboJensiat.Name = "cboJensiat"
        Me.cboJensiat.Size = New System.Drawing.Size(115, 21)
        Me.cboJensiat.TabIndex = 1
        '
        'cboAlefba
        '
        Me.cboAlefba.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAlefba.FormattingEnabled = True
        Me.cboAlefba.Items.AddRange(New Object() {"شروع با آ", "شروع با ا", "شروع با ب", "شروع با پ", "شروع با ت", "شروع با ث", "شروع با ج", "شروع با چ", "شروع با ح", "شروع با خ", "شروع با د", "شروع با ذ", "شروع با ر", "شروع با ز", "شروع با ژ", "شروع با س", "شروع با ش", "شروع با ص", "شروع با ض", "شروع با ط", "شروع با ظ", "شروع با ع", "شروع با غ", "شروع با ف", "شروع با ق", "شروع با ک", "شروع با گ", "شروع با ل", "شروع با م", "شروع با ن", "شروع با و", "شروع با ه", "شروع با ی"})
        Me.cboAlefba.Location = New System.Drawing.Point(381, 28)
        Me.cboAlefba.Name = "cboAlefba"
        Me.cboAlefba.Size = New System.Drawing.Size(115, 21)
        Me.cboAlefba.TabIndex = 2
        '
        'cboJostejoo
        '
        Me.cboJostejoo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboJostejoo.FormattingEnabled = True
        Me.cboJostejoo.Location = New System.Drawing.Point(381, 55)
        Me.cboJostejoo.Name = "cboJostejoo"
        Me.cboJostejoo.Size = New System.Drawing.Size(115, 202)
        Me.cboJostejoo.TabIndex = 3
        '
        'picJostejoo
        '
        Me.picJostejoo.Image = Global.SalnamehSalamat.My.Resources.Resources.picGoshehJostejoo
        Me.picJostejoo.Location = New System.Drawing.Point(384, 59)
        Me.picJostejoo.Name = "picJostejoo"
        Me.picJostejoo.Size = New System.Drawing.Size(16, 15)
        Me.picJostejoo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picJostejoo.TabIndex = 4
        Me.picJostejoo.TabStop = False
        '
        'Asamy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.picJostejoo)
        Me.Controls.Add(Me.cboJostejoo)
        Me.Controls.Add(Me.cboAlefba)
        Me.Controls.Add(Me.cboJensiat)
        Me.Controls.Add(Me.PanelEtellatAsamy)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Asamy"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 251)
        Me.PanelEtellatAsamy.ResumeLayout(False)
        Me.PanelEtellatAsamy.PerformLayout()
        CType(Me.picPishfarzAsamy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJostejoo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelEtellatAsamy As System.Windows.Forms.Panel
    Friend WithEvents lblRisheh As System.Windows.Forms.Label
    Friend WithEvents lblManyEsm As System.Windows.Forms.Label
    Friend WithEvents lblNam As System.Windows.Forms.Label
    Friend WithEvents cboJensiat As System.Windows.Forms.ComboBox
    Friend WithEvents cboAlefba As System.Windows.Forms.ComboBox
    Friend WithEvents cboJostejoo As System.Windows.Forms.ComboBox
    Friend WithEvents picPishfarzAsamy As System.Windows.Forms.PictureBox
    Friend WithEvents picJostejoo As System.Windows.Forms.PictureBox
End Class
