<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GerftanAzmoonRavanshenasy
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GerftanAzmoonRavanshenasy))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1Soalat = New System.Windows.Forms.Panel
        Me.PanelNatijehAzmoon = New System.Windows.Forms.Panel
        Me.lblNatijeh = New System.Windows.Forms.Label
        Me.lblOnvanNatijeh = New System.Windows.Forms.Label
        Me.picNatijehAzmoon = New System.Windows.Forms.PictureBox
        Me.lblSoalChandom = New System.Windows.Forms.Label
        Me.picSoalGhably = New System.Windows.Forms.PictureBox
        Me.picBady = New System.Windows.Forms.PictureBox
        Me.lblJavab6 = New System.Windows.Forms.Label
        Me.lblJavab5 = New System.Windows.Forms.Label
        Me.lblJavab4 = New System.Windows.Forms.Label
        Me.lblJavab3 = New System.Windows.Forms.Label
        Me.lblJavab2 = New System.Windows.Forms.Label
        Me.lblJavab1 = New System.Windows.Forms.Label
        Me.rBtn6 = New System.Windows.Forms.RadioButton
        Me.rBtn5 = New System.Windows.Forms.RadioButton
        Me.rBtn4 = New System.Windows.Forms.RadioButton
        Me.rBtn3 = New System.Windows.Forms.RadioButton
        Me.rBtn2 = New System.Windows.Forms.RadioButton
        Me.rBtn1 = New System.Windows.Forms.RadioButton
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.lblQuiz = New System.Windows.Forms.Label
        Me.picBargashtBeSafheyGhabl = New System.Windows.Forms.PictureBox
        Me.Panel1Soalat.SuspendLayout()
        Me.PanelNatijehAzmoon.SuspendLayout()
        CType(Me.picNatijehAzmoon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSoalGhably, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Panel1Soalat
        '
        Me.Panel1Soalat.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1Soalat.BackgroundImage = CType(resources.GetObject("Panel1Soalat.BackgroundImage"), System.Drawing.Image)
        Me.Panel1Soalat.Controls.Add(Me.PanelNatijehAzmoon)
        Me.Panel1Soalat.Controls.Add(Me.picNatijehAzmoon)
        Me.Panel1Soalat.Controls.Add(Me.lblSoalChandom)
        Me.Panel1Soalat.Controls.Add(Me.picSoalGhably)
        Me.Panel1Soalat.Controls.Add(Me.picBady)
        Me.Panel1Soalat.Controls.Add(Me.lblJavab6)
        Me.Panel1Soalat.Controls.Add(Me.lblJavab5)
        Me.Panel1Soalat.Controls.Add(Me.lblJavab4)
        Me.Panel1Soalat.Controls.Add(Me.lblJavab3)
        Me.Panel1Soalat.Controls.Add(Me.lblJavab2)
        Me.Panel1Soalat.Controls.Add(Me.lblJavab1)
        Me.Panel1Soalat.Controls.Add(Me.rBtn6)
        Me.Panel1Soalat.Controls.Add(Me.rBtn5)
        Me.Panel1Soalat.Controls.Add(Me.rBtn4)
        Me.Panel1Soalat.Controls.Add(Me.rBtn3)
        Me.Panel1Soalat.Controls.Add(Me.rBtn2)
        Me.Panel1Soalat.Controls.Add(Me.rBtn1)
        Me.Panel1Soalat.Controls.Add(Me.lblQuestion)
        Me.Panel1Soalat.Controls.Add(Me.lblQuiz)
        Me.Panel1Soalat.Location = New System.Drawing.Point(0, 0)
        Me.Panel1Soalat.Name = "Panel1Soalat"
        Me.Panel1Soalat.Size = New System.Drawing.Size(496, 290)
        Me.Panel1Soalat.TabIndex = 16
        '
        'PanelNatijehAzmoon
        '
        Me.PanelNatijehAzmoon.BackgroundImage = CType(resources.GetObject("PanelNatijehAzmoon.BackgroundImage"), System.Drawing.Image)
        Me.PanelNatijehAzmoon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelNatijehAzmoon.Controls.Add(Me.lblNatijeh)
        Me.PanelNatijehAzmoon.Controls.Add(Me.lblOnvanNatijeh)
        Me.PanelNatijehAzmoon.Location = New System.Drawing.Point(0, 0)
        Me.PanelNatijehAzmoon.Name = "PanelNatijehAzmoon"
        Me.PanelNatijehAzmoon.Size = New System.Drawing.Size(496, 290)
        Me.PanelNatijehAzmoon.TabIndex = 36
        Me.PanelNatijehAzmoon.Visible = False
        '
        'lblNatijeh
        '
        Me.lblNatijeh.BackColor = System.Drawing.Color.Transparent
        Me.lblNatijeh.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNatijeh.ForeColor = System.Drawing.Color.White
        Me.lblNatijeh.Location = New System.Drawing.Point(5, 50)
        Me.lblNatijeh.Name = "lblNatijeh"
        Me.lblNatijeh.Size = New System.Drawing.Size(484, 235)
        Me.lblNatijeh.TabIndex = 1
        Me.lblNatijeh.Text = "نتیجه"
        '
        'lblOnvanNatijeh
        '
        Me.lblOnvanNatijeh.BackColor = System.Drawing.Color.Transparent
        Me.lblOnvanNatijeh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblOnvanNatijeh.ForeColor = System.Drawing.Color.White
        Me.lblOnvanNatijeh.Location = New System.Drawing.Point(5, 27)
        Me.lblOnvanNatijeh.Name = "lblOnvanNatijeh"
        Me.lblOnvanNatijeh.Size = New System.Drawing.Size(487, 16)
        Me.lblOnvanNatijeh.TabIndex = 0
        Me.lblOnvanNatijeh.Text = "عنوان نتیجه"
        Me.lblOnvanNatijeh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picNatijehAzmoon
        '
        Me.picNatijehAzmoon.Image = My.Resources.Resources.picNatijehAzmoonPishfazr
        Me.picNatijehAzmoon.Location = New System.Drawing.Point(213, 264)
        Me.picNatijehAzmoon.Name = "picNatijehAzmoon"
        Me.picNatijehAzmoon.Size = New System.Drawing.Size(70, 21)
        Me.picNatijehAzmoon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNatijehAzmoon.TabIndex = 35
        Me.picNatijehAzmoon.TabStop = False
        '
        'lblSoalChandom
        '
        Me.lblSoalChandom.BackColor = System.Drawing.Color.Transparent
        Me.lblSoalChandom.ForeColor = System.Drawing.Color.White
        Me.lblSoalChandom.Location = New System.Drawing.Point(407, 272)
        Me.lblSoalChandom.Name = "lblSoalChandom"
        Me.lblSoalChandom.Size = New System.Drawing.Size(39, 13)
        Me.lblSoalChandom.TabIndex = 34
        Me.lblSoalChandom.Text = "Label1"
        Me.lblSoalChandom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picSoalGhably
        '
        Me.picSoalGhably.Image = My.Resources.Resources.picSoalGhablyPishfarz
        Me.picSoalGhably.Location = New System.Drawing.Point(361, 268)
        Me.picSoalGhably.Name = "picSoalGhably"
        Me.picSoalGhably.Size = New System.Drawing.Size(34, 18)
        Me.picSoalGhably.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSoalGhably.TabIndex = 33
        Me.picSoalGhably.TabStop = False
        '
        'picBady
        '
        Me.picBady.Image = My.Resources.Resources.picSoalBadyPishfarz
        Me.picBady.Location = New System.Drawing.Point(456, 268)
        Me.picBady.Name = "picBady"
        Me.picBady.Size = New System.Drawing.Size(34, 18)
        Me.picBady.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBady.TabIndex = 32
        Me.picBady.TabStop = False
        '
        'lblJavab6
        '
        Me.lblJavab6.BackColor = System.Drawing.Color.Transparent
        Me.lblJavab6.ForeColor = System.Drawing.Color.White
        Me.lblJavab6.Location = New System.Drawing.Point(15, 228)
        Me.lblJavab6.Name = "lblJavab6"
        Me.lblJavab6.Size = New System.Drawing.Size(449, 25)
        Me.lblJavab6.TabIndex = 31
        Me.lblJavab6.Text = "Label1"
        '
        'lblJavab5
        '
        Me.lblJavab5.BackColor = System.Drawing.Color.Transparent
        Me.lblJavab5.ForeColor = System.Drawing.Color.White
        Me.lblJavab5.Location = New System.Drawing.Point(15, 197)
        Me.lblJavab5.Name = "lblJavab5"
        Me.lblJavab5.Size = New System.Drawing.Size(449, 25)
        Me.lblJavab5.TabIndex = 30
        Me.lblJavab5.Text = "Label1"
        '
        'lblJavab4
        '
        Me.lblJavab4.BackColor = System.Drawing.Color.Transparent
        Me.lblJavab4.ForeColor = System.Drawing.Color.White
        Me.lblJavab4.Location = New System.Drawing.Point(15, 166)
        Me.lblJavab4.Name = "lblJavab4"
        Me.lblJavab4.Size = New System.Drawing.Size(449, 25)
        Me.lblJavab4.TabIndex = 29
        Me.lblJavab4.Text = "Label1"
        '
        'lblJavab3
        '
        Me.lblJavab3.BackColor = System.Drawing.Color.Transparent
        Me.lblJavab3.ForeColor = System.Drawing.Color.White
        Me.lblJavab3.Location = New System.Drawing.Point(15, 135)
        Me.lblJavab3.Name = "lblJavab3"
        Me.lblJavab3.Size = New System.Drawing.Size(449, 25)
        Me.lblJavab3.TabIndex = 28
        Me.lblJavab3.Text = "Label1"
        '
        'lblJavab2
        '
        Me.lblJavab2.BackColor = System.Drawing.Color.Transparent
        Me.lblJavab2.ForeColor = System.Drawing.Color.White
        Me.lblJavab2.Location = New System.Drawing.Point(15, 104)
        Me.lblJavab2.Name = "lblJavab2"
        Me.lblJavab2.Size = New System.Drawing.Size(449, 25)
        Me.lblJavab2.TabIndex = 27
        Me.lblJavab2.Text = "Label1"
        '
        'lblJavab1
        '
        Me.lblJavab1.BackColor = System.Drawing.Color.Transparent
        Me.lblJavab1.ForeColor = System.Drawing.Color.White
        Me.lblJavab1.Location = New System.Drawing.Point(15, 73)
        Me.lblJavab1.Name = "lblJavab1"
        Me.lblJavab1.Size = New System.Drawing.Size(449, 25)
        Me.lblJavab1.TabIndex = 26
        Me.lblJavab1.Text = "Label1"
        '
        'rBtn6
        '
        Me.rBtn6.BackColor = System.Drawing.Color.Transparent
        Me.rBtn6.ForeColor = System.Drawing.Color.White
        Me.rBtn6.Location = New System.Drawing.Point(467, 224)
        Me.rBtn6.Name = "rBtn6"
        Me.rBtn6.Size = New System.Drawing.Size(20, 20)
        Me.rBtn6.TabIndex = 23
        Me.rBtn6.TabStop = True
        Me.rBtn6.UseVisualStyleBackColor = False
        '
        'rBtn5
        '
        Me.rBtn5.BackColor = System.Drawing.Color.Transparent
        Me.rBtn5.ForeColor = System.Drawing.Color.White
        Me.rBtn5.Location = New System.Drawing.Point(467, 193)
        Me.rBtn5.Name = "rBtn5"
        Me.rBtn5.Size = New System.Drawing.Size(20, 20)
        Me.rBtn5.TabIndex = 22
        Me.rBtn5.TabStop = True
        Me.rBtn5.UseVisualStyleBackColor = False
        '
        'rBtn4
        '
        Me.rBtn4.BackColor = System.Drawing.Color.Transparent
        Me.rBtn4.ForeColor = System.Drawing.Color.White
        Me.rBtn4.Location = New System.Drawing.Point(467, 162)
        Me.rBtn4.Name = "rBtn4"
        Me.rBtn4.Size = New System.Drawing.Size(20, 20)
        Me.rBtn4.TabIndex = 21
        Me.rBtn4.TabStop = True
        Me.rBtn4.UseVisualStyleBackColor = False
        '
        'rBtn3
        '
        Me.rBtn3.BackColor = System.Drawing.Color.Transparent
        Me.rBtn3.ForeColor = System.Drawing.Color.White
        Me.rBtn3.Location = New System.Drawing.Point(467, 131)
        Me.rBtn3.Name = "rBtn3"
        Me.rBtn3.Size = New System.Drawing.Size(20, 20)
        Me.rBtn3.TabIndex = 20
        Me.rBtn3.TabStop = True
        Me.rBtn3.UseVisualStyleBackColor = False
        '
        'rBtn2
        '
        Me.rBtn2.BackColor = System.Drawing.Color.Transparent
        Me.rBtn2.ForeColor = System.Drawing.Color.White
        Me.rBtn2.Location = New System.Drawing.Point(467, 100)
        Me.rBtn2.Name = "rBtn2"
        Me.rBtn2.Size = New System.Drawing.Size(20, 20)
        Me.rBtn2.TabIndex = 19
        Me.rBtn2.TabStop = True
        Me.rBtn2.UseVisualStyleBackColor = False
        '
        'rBtn1
        '
        Me.rBtn1.BackColor = System.Drawing.Color.Transparent
        Me.rBtn1.ForeColor = System.Drawing.Color.White
        Me.rBtn1.Location = New System.Drawing.Point(467, 69)
        Me.rBtn1.Name = "rBtn1"
        Me.rBtn1.Size = New System.Drawing.Size(20, 20)
        Me.rBtn1.TabIndex = 18
        Me.rBtn1.TabStop = True
        Me.rBtn1.UseVisualStyleBackColor = False
        '
        'lblQuestion
        '
        Me.lblQuestion.BackColor = System.Drawing.Color.Transparent
        Me.lblQuestion.ForeColor = System.Drawing.Color.White
        Me.lblQuestion.Location = New System.Drawing.Point(19, 14)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(445, 41)
        Me.lblQuestion.TabIndex = 17
        Me.lblQuestion.Text = "Label1"
        '
        'lblQuiz
        '
        Me.lblQuiz.AutoSize = True
        Me.lblQuiz.BackColor = System.Drawing.Color.Transparent
        Me.lblQuiz.ForeColor = System.Drawing.Color.White
        Me.lblQuiz.Location = New System.Drawing.Point(467, 14)
        Me.lblQuiz.Name = "lblQuiz"
        Me.lblQuiz.Size = New System.Drawing.Size(26, 13)
        Me.lblQuiz.TabIndex = 16
        Me.lblQuiz.Text = "00 ."
        '
        'picBargashtBeSafheyGhabl
        '
        Me.picBargashtBeSafheyGhabl.Image = My.Resources.Resources.picBarghshtBeSafheyGhablPishfarz
        Me.picBargashtBeSafheyGhabl.Location = New System.Drawing.Point(199, 1)
        Me.picBargashtBeSafheyGhabl.Name = "picBargashtBeSafheyGhabl"
        Me.picBargashtBeSafheyGhabl.Size = New System.Drawing.Size(99, 8)
        Me.picBargashtBeSafheyGhabl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBargashtBeSafheyGhabl.TabIndex = 17
        Me.picBargashtBeSafheyGhabl.TabStop = False
        '
        'GerftanAzmoonRavanshenasy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.picBargashtBeSafheyGhabl)
        Me.Controls.Add(Me.Panel1Soalat)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "GerftanAzmoonRavanshenasy"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 290)
        Me.Panel1Soalat.ResumeLayout(False)
        Me.Panel1Soalat.PerformLayout()
        Me.PanelNatijehAzmoon.ResumeLayout(False)
        CType(Me.picNatijehAzmoon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSoalGhably, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1Soalat As System.Windows.Forms.Panel
    Friend WithEvents lblJavab6 As System.Windows.Forms.Label
    Friend WithEvents lblJavab5 As System.Windows.Forms.Label
    Friend WithEvents lblJavab4 As System.Windows.Forms.Label
    Friend WithEvents lblJavab3 As System.Windows.Forms.Label
    Friend WithEvents lblJavab2 As System.Windows.Forms.Label
    Friend WithEvents lblJavab1 As System.Windows.Forms.Label
    Friend WithEvents rBtn6 As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn5 As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents lblQuiz As System.Windows.Forms.Label
    Friend WithEvents picBady As System.Windows.Forms.PictureBox
    Friend WithEvents picSoalGhably As System.Windows.Forms.PictureBox
    Friend WithEvents lblSoalChandom As System.Windows.Forms.Label
    Friend WithEvents picNatijehAzmoon As System.Windows.Forms.PictureBox
    Friend WithEvents PanelNatijehAzmoon As System.Windows.Forms.Panel
    Friend WithEvents lblNatijeh As System.Windows.Forms.Label
    Friend WithEvents lblOnvanNatijeh As System.Windows.Forms.Label
    Friend WithEvents picBargashtBeSafheyGhabl As System.Windows.Forms.PictureBox

End Class
