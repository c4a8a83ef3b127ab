<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SafhehyNokhost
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SafhehyNokhost))
        Me.btnTanzimat = New System.Windows.Forms.Button()
        Me.Btn3 = New System.Windows.Forms.Button()
        Me.Btn2 = New System.Windows.Forms.Button()
        Me.Btn1 = New System.Windows.Forms.Button()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.picGhably = New System.Windows.Forms.PictureBox()
        Me.picBady = New System.Windows.Forms.PictureBox()
        Me.picAnimateBala = New System.Windows.Forms.PictureBox()
        CType(Me.picGhably, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAnimateBala, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnTanzimat
        '
        Me.btnTanzimat.AutoSize = True
        Me.btnTanzimat.BackColor = System.Drawing.Color.Transparent
        Me.btnTanzimat.BackgroundImage = My.Resources.btnTanzimatPishfarz
        Me.btnTanzimat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnTanzimat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTanzimat.FlatAppearance.BorderSize = 0
        Me.btnTanzimat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTanzimat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTanzimat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTanzimat.Location = New System.Drawing.Point(206, 262)
        Me.btnTanzimat.Name = "btnTanzimat"
        Me.btnTanzimat.Size = New System.Drawing.Size(84, 23)
        Me.btnTanzimat.TabIndex = 8
        Me.btnTanzimat.UseVisualStyleBackColor = False
        '
        'Btn3
        '
        Me.Btn3.BackgroundImage = CType(resources.GetObject("Btn3.BackgroundImage"), System.Drawing.Image)
        Me.Btn3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn3.FlatAppearance.BorderSize = 0
        Me.Btn3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Btn3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn3.Image = My.Resources.RavanshenasyDastanakSeyah
        Me.Btn3.Location = New System.Drawing.Point(0, 200)
        Me.Btn3.Name = "Btn3"
        Me.Btn3.Size = New System.Drawing.Size(496, 42)
        Me.Btn3.TabIndex = 7
        Me.Btn3.UseVisualStyleBackColor = True
        '
        'Btn2
        '
        Me.Btn2.BackgroundImage = CType(resources.GetObject("Btn2.BackgroundImage"), System.Drawing.Image)
        Me.Btn2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn2.FlatAppearance.BorderSize = 0
        Me.Btn2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Btn2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn2.Image = CType(resources.GetObject("Btn2.Image"), System.Drawing.Image)
        Me.Btn2.Location = New System.Drawing.Point(0, 149)
        Me.Btn2.Name = "Btn2"
        Me.Btn2.Size = New System.Drawing.Size(496, 42)
        Me.Btn2.TabIndex = 6
        Me.Btn2.UseVisualStyleBackColor = True
        '
        'Btn1
        '
        Me.Btn1.BackgroundImage = CType(resources.GetObject("Btn1.BackgroundImage"), System.Drawing.Image)
        Me.Btn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn1.FlatAppearance.BorderSize = 0
        Me.Btn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Btn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn1.Image = CType(resources.GetObject("Btn1.Image"), System.Drawing.Image)
        Me.Btn1.Location = New System.Drawing.Point(0, 98)
        Me.Btn1.Name = "Btn1"
        Me.Btn1.Size = New System.Drawing.Size(496, 42)
        Me.Btn1.TabIndex = 5
        Me.Btn1.UseVisualStyleBackColor = True
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.Transparent
        Me.lblTip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTip.ForeColor = System.Drawing.Color.White
        Me.lblTip.Location = New System.Drawing.Point(4, 22)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTip.Size = New System.Drawing.Size(490, 20)
        Me.lblTip.TabIndex = 9
        Me.lblTip.Text = "-                                نــرم افــزار اطـلاعـاتـي سـالـنـامـه سـلامــت      " & _
            "                          -"
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picGhably
        '
        Me.picGhably.BackColor = System.Drawing.Color.Transparent
        Me.picGhably.Image = My.Resources.picEtlaatGhablyPishfazrz
        Me.picGhably.Location = New System.Drawing.Point(445, 44)
        Me.picGhably.Name = "picGhably"
        Me.picGhably.Size = New System.Drawing.Size(51, 16)
        Me.picGhably.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGhably.TabIndex = 10
        Me.picGhably.TabStop = False
        '
        'picBady
        '
        Me.picBady.BackColor = System.Drawing.Color.Transparent
        Me.picBady.Image = My.Resources.picEtlaatBadyPishfarz
        Me.picBady.Location = New System.Drawing.Point(0, 44)
        Me.picBady.Name = "picBady"
        Me.picBady.Size = New System.Drawing.Size(51, 16)
        Me.picBady.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBady.TabIndex = 11
        Me.picBady.TabStop = False
        '
        'picAnimateBala
        '
        Me.picAnimateBala.Image = CType(resources.GetObject("picAnimateBala.Image"), System.Drawing.Image)
        Me.picAnimateBala.Location = New System.Drawing.Point(3, 3)
        Me.picAnimateBala.Name = "picAnimateBala"
        Me.picAnimateBala.Size = New System.Drawing.Size(490, 12)
        Me.picAnimateBala.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAnimateBala.TabIndex = 12
        Me.picAnimateBala.TabStop = False
        '
        'SafhehyNokhost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.picAnimateBala)
        Me.Controls.Add(Me.picBady)
        Me.Controls.Add(Me.picGhably)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.btnTanzimat)
        Me.Controls.Add(Me.Btn3)
        Me.Controls.Add(Me.Btn2)
        Me.Controls.Add(Me.Btn1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "SafhehyNokhost"
        Me.Size = New System.Drawing.Size(496, 288)
        CType(Me.picGhably, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAnimateBala, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTanzimat As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents picGhably As System.Windows.Forms.PictureBox
    Friend WithEvents picBady As System.Windows.Forms.PictureBox
    Friend WithEvents picAnimateBala As System.Windows.Forms.PictureBox

End Class
