<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaghvimRooz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaghvimRooz))
        Me.lblTarikhMilady = New System.Windows.Forms.Label()
        Me.lblTarikhGhamary = New System.Windows.Forms.Label()
        Me.lblRokhdad = New System.Windows.Forms.Label()
        Me.lblSher = New System.Windows.Forms.Label()
        Me.picSherRast = New System.Windows.Forms.PictureBox()
        Me.picChap = New System.Windows.Forms.PictureBox()
        Me.TaghvimMahaneh1 = New SalnamehSalamat.TaghvimMahaneh()
        CType(Me.picSherRast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTarikhMilady
        '
        Me.lblTarikhMilady.BackColor = System.Drawing.Color.Transparent
        Me.lblTarikhMilady.Location = New System.Drawing.Point(330, 147)
        Me.lblTarikhMilady.Name = "lblTarikhMilady"
        Me.lblTarikhMilady.Size = New System.Drawing.Size(160, 19)
        Me.lblTarikhMilady.TabIndex = 1
        Me.lblTarikhMilady.Text = "Label1"
        Me.lblTarikhMilady.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTarikhGhamary
        '
        Me.lblTarikhGhamary.BackColor = System.Drawing.Color.Transparent
        Me.lblTarikhGhamary.Location = New System.Drawing.Point(330, 168)
        Me.lblTarikhGhamary.Name = "lblTarikhGhamary"
        Me.lblTarikhGhamary.Size = New System.Drawing.Size(160, 19)
        Me.lblTarikhGhamary.TabIndex = 2
        Me.lblTarikhGhamary.Text = "Label1"
        Me.lblTarikhGhamary.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRokhdad
        '
        Me.lblRokhdad.BackColor = System.Drawing.Color.Transparent
        Me.lblRokhdad.Location = New System.Drawing.Point(330, 187)
        Me.lblRokhdad.Name = "lblRokhdad"
        Me.lblRokhdad.Size = New System.Drawing.Size(160, 64)
        Me.lblRokhdad.TabIndex = 3
        Me.lblRokhdad.Text = "Label1"
        Me.lblRokhdad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSher
        '
        Me.lblSher.BackColor = System.Drawing.Color.Transparent
        Me.lblSher.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSher.Location = New System.Drawing.Point(10, 62)
        Me.lblSher.Name = "lblSher"
        Me.lblSher.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSher.Size = New System.Drawing.Size(310, 153)
        Me.lblSher.TabIndex = 4
        Me.lblSher.Text = "Label1"
        '
        'picSherRast
        '
        Me.picSherRast.Image = My.Resources.Resources.btnSherRast1
        Me.picSherRast.Location = New System.Drawing.Point(210, 2)
        Me.picSherRast.Name = "picSherRast"
        Me.picSherRast.Size = New System.Drawing.Size(24, 24)
        Me.picSherRast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSherRast.TabIndex = 5
        Me.picSherRast.TabStop = False
        '
        'picChap
        '
        Me.picChap.Image = My.Resources.Resources.btnSherChap1
        Me.picChap.Location = New System.Drawing.Point(97, 2)
        Me.picChap.Name = "picChap"
        Me.picChap.Size = New System.Drawing.Size(24, 24)
        Me.picChap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picChap.TabIndex = 6
        Me.picChap.TabStop = False
        '
        'TaghvimMahaneh1
        '
        Me.TaghvimMahaneh1.BackgroundImage = CType(resources.GetObject("TaghvimMahaneh1.BackgroundImage"), System.Drawing.Image)
        Me.TaghvimMahaneh1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TaghvimMahaneh1.Location = New System.Drawing.Point(330, 4)
        Me.TaghvimMahaneh1.Name = "TaghvimMahaneh1"
        Me.TaghvimMahaneh1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TaghvimMahaneh1.Size = New System.Drawing.Size(160, 140)
        Me.TaghvimMahaneh1.TabIndex = 0
        '
        'TaghvimRooz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.picChap)
        Me.Controls.Add(Me.picSherRast)
        Me.Controls.Add(Me.lblSher)
        Me.Controls.Add(Me.lblRokhdad)
        Me.Controls.Add(Me.lblTarikhGhamary)
        Me.Controls.Add(Me.lblTarikhMilady)
        Me.Controls.Add(Me.TaghvimMahaneh1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "TaghvimRooz"
        Me.Size = New System.Drawing.Size(496, 251)
        CType(Me.picSherRast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TaghvimMahaneh1 As SalnamehSalamat.TaghvimMahaneh
    Friend WithEvents lblTarikhMilady As System.Windows.Forms.Label
    Friend WithEvents lblTarikhGhamary As System.Windows.Forms.Label
    Friend WithEvents lblRokhdad As System.Windows.Forms.Label
    Friend WithEvents lblSher As System.Windows.Forms.Label
    Friend WithEvents picSherRast As System.Windows.Forms.PictureBox
    Friend WithEvents picChap As System.Windows.Forms.PictureBox

End Class
