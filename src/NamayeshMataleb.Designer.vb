<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NamayeshMataleb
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
        Me.components = New System.ComponentModel.Container()
        Me.picBargashtBeSafheyGhabl = New System.Windows.Forms.PictureBox()
        Me.lblOnvan = New System.Windows.Forms.Label()
        Me.lblOnvanMaghaleh = New System.Windows.Forms.Label()
        Me.pnlMatn = New System.Windows.Forms.Panel()
        Me.lblMatn = New System.Windows.Forms.Label()
        Me.lblManba = New System.Windows.Forms.Label()
        Me.btnAfzodanBeAlaghehMandyha = New System.Windows.Forms.Button()
        Me.btnFehrestMataleb = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMatn.SuspendLayout()
        Me.SuspendLayout()
        '
        'picBargashtBeSafheyGhabl
        '
        Me.picBargashtBeSafheyGhabl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBargashtBeSafheyGhabl.Image = My.Resources.Resources.picBarghshtBeSafheyGhablPishfarz
        Me.picBargashtBeSafheyGhabl.Location = New System.Drawing.Point(198, 2)
        Me.picBargashtBeSafheyGhabl.Name = "picBargashtBeSafheyGhabl"
        Me.picBargashtBeSafheyGhabl.Size = New System.Drawing.Size(99, 8)
        Me.picBargashtBeSafheyGhabl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBargashtBeSafheyGhabl.TabIndex = 0
        Me.picBargashtBeSafheyGhabl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picBargashtBeSafheyGhabl, "بازگشت به صفحه ی قبل")
        '
        'lblOnvan
        '
        Me.lblOnvan.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblOnvan.Location = New System.Drawing.Point(8, 14)
        Me.lblOnvan.Name = "lblOnvan"
        Me.lblOnvan.Size = New System.Drawing.Size(480, 18)
        Me.lblOnvan.TabIndex = 1
        '
        'lblOnvanMaghaleh
        '
        Me.lblOnvanMaghaleh.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblOnvanMaghaleh.ForeColor = System.Drawing.Color.White
        Me.lblOnvanMaghaleh.Location = New System.Drawing.Point(8, 34)
        Me.lblOnvanMaghaleh.Name = "lblOnvanMaghaleh"
        Me.lblOnvanMaghaleh.Size = New System.Drawing.Size(480, 22)
        Me.lblOnvanMaghaleh.TabIndex = 2
        '
        'pnlMatn
        '
        Me.pnlMatn.AutoScroll = True
        Me.pnlMatn.BackColor = System.Drawing.Color.White
        Me.pnlMatn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMatn.Controls.Add(Me.lblMatn)
        Me.pnlMatn.Location = New System.Drawing.Point(8, 60)
        Me.pnlMatn.Name = "pnlMatn"
        Me.pnlMatn.Size = New System.Drawing.Size(480, 300)
        Me.pnlMatn.TabIndex = 3
        '
        'lblMatn
        '
        Me.lblMatn.AutoSize = True
        Me.lblMatn.BackColor = System.Drawing.Color.Transparent
        Me.lblMatn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMatn.ForeColor = System.Drawing.Color.Black
        Me.lblMatn.Location = New System.Drawing.Point(6, 6)
        Me.lblMatn.MaximumSize = New System.Drawing.Size(468, 0)
        Me.lblMatn.MinimumSize = New System.Drawing.Size(468, 0)
        Me.lblMatn.Name = "lblMatn"
        Me.lblMatn.Size = New System.Drawing.Size(468, 16)
        Me.lblMatn.TabIndex = 0
        '
        'lblManba
        '
        Me.lblManba.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblManba.Location = New System.Drawing.Point(8, 364)
        Me.lblManba.Name = "lblManba"
        Me.lblManba.Size = New System.Drawing.Size(480, 18)
        Me.lblManba.TabIndex = 4
        '
        'btnAfzodanBeAlaghehMandyha
        '
        Me.btnAfzodanBeAlaghehMandyha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAfzodanBeAlaghehMandyha.Location = New System.Drawing.Point(328, 387)
        Me.btnAfzodanBeAlaghehMandyha.Name = "btnAfzodanBeAlaghehMandyha"
        Me.btnAfzodanBeAlaghehMandyha.Size = New System.Drawing.Size(160, 25)
        Me.btnAfzodanBeAlaghehMandyha.TabIndex = 5
        Me.btnAfzodanBeAlaghehMandyha.Text = "افزودن به علاقه مندی ها"
        Me.btnAfzodanBeAlaghehMandyha.UseVisualStyleBackColor = True
        '
        'btnFehrestMataleb
        '
        Me.btnFehrestMataleb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFehrestMataleb.Location = New System.Drawing.Point(8, 387)
        Me.btnFehrestMataleb.Name = "btnFehrestMataleb"
        Me.btnFehrestMataleb.Size = New System.Drawing.Size(120, 25)
        Me.btnFehrestMataleb.TabIndex = 6
        Me.btnFehrestMataleb.Text = "فهرست مطالب"
        Me.btnFehrestMataleb.UseVisualStyleBackColor = True
        '
        'NamayeshMataleb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.Controls.Add(Me.btnFehrestMataleb)
        Me.Controls.Add(Me.btnAfzodanBeAlaghehMandyha)
        Me.Controls.Add(Me.lblManba)
        Me.Controls.Add(Me.pnlMatn)
        Me.Controls.Add(Me.lblOnvanMaghaleh)
        Me.Controls.Add(Me.lblOnvan)
        Me.Controls.Add(Me.picBargashtBeSafheyGhabl)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "NamayeshMataleb"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 427)
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMatn.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picBargashtBeSafheyGhabl As System.Windows.Forms.PictureBox
    Friend WithEvents lblOnvan As System.Windows.Forms.Label
    Friend WithEvents lblOnvanMaghaleh As System.Windows.Forms.Label
    Friend WithEvents pnlMatn As System.Windows.Forms.Panel
    Friend WithEvents lblMatn As System.Windows.Forms.Label
    Friend WithEvents lblManba As System.Windows.Forms.Label
    Friend WithEvents btnAfzodanBeAlaghehMandyha As System.Windows.Forms.Button
    Friend WithEvents btnFehrestMataleb As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
