<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DaryaftFileBeRoozResany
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DaryaftFileBeRoozResany))
        Me.btnDaryaftUpdate = New System.Windows.Forms.Button
        Me.lblInfo = New System.Windows.Forms.Label
        Me.lblTedadAzmoon = New System.Windows.Forms.Label
        Me.lblTedadKetab = New System.Windows.Forms.Label
        Me.picBargashtBeSafheyGhabl = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDaryaftUpdate
        '
        Me.btnDaryaftUpdate.Location = New System.Drawing.Point(141, 194)
        Me.btnDaryaftUpdate.Name = "btnDaryaftUpdate"
        Me.btnDaryaftUpdate.Size = New System.Drawing.Size(215, 23)
        Me.btnDaryaftUpdate.TabIndex = 4
        Me.btnDaryaftUpdate.Text = "دریافت فهرست آخرین بروزرسانی"
        Me.btnDaryaftUpdate.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Location = New System.Drawing.Point(-1, 220)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(496, 18)
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTedadAzmoon
        '
        Me.lblTedadAzmoon.AutoSize = True
        Me.lblTedadAzmoon.BackColor = System.Drawing.Color.Transparent
        Me.lblTedadAzmoon.Location = New System.Drawing.Point(229, 126)
        Me.lblTedadAzmoon.Name = "lblTedadAzmoon"
        Me.lblTedadAzmoon.Size = New System.Drawing.Size(38, 13)
        Me.lblTedadAzmoon.TabIndex = 9
        Me.lblTedadAzmoon.Text = "Label4"
        '
        'lblTedadKetab
        '
        Me.lblTedadKetab.AutoSize = True
        Me.lblTedadKetab.BackColor = System.Drawing.Color.Transparent
        Me.lblTedadKetab.Location = New System.Drawing.Point(229, 171)
        Me.lblTedadKetab.Name = "lblTedadKetab"
        Me.lblTedadKetab.Size = New System.Drawing.Size(38, 13)
        Me.lblTedadKetab.TabIndex = 11
        Me.lblTedadKetab.Text = "Label4"
        '
        'picBargashtBeSafheyGhabl
        '
        Me.picBargashtBeSafheyGhabl.Image = My.Resources.Resources.picBarghshtBeSafheyGhablPishfarz
        Me.picBargashtBeSafheyGhabl.Location = New System.Drawing.Point(191, 1)
        Me.picBargashtBeSafheyGhabl.Name = "picBargashtBeSafheyGhabl"
        Me.picBargashtBeSafheyGhabl.Size = New System.Drawing.Size(99, 8)
        Me.picBargashtBeSafheyGhabl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBargashtBeSafheyGhabl.TabIndex = 19
        Me.picBargashtBeSafheyGhabl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picBargashtBeSafheyGhabl, "رفتن به صفحه ی نخست")
        '
        'DaryaftFileBeRoozResany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.picBargashtBeSafheyGhabl)
        Me.Controls.Add(Me.lblTedadKetab)
        Me.Controls.Add(Me.lblTedadAzmoon)
        Me.Controls.Add(Me.btnDaryaftUpdate)
        Me.Controls.Add(Me.lblInfo)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "DaryaftFileBeRoozResany"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 288)
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDaryaftUpdate As System.Windows.Forms.Button
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblTedadAzmoon As System.Windows.Forms.Label
    Friend WithEvents lblTedadKetab As System.Windows.Forms.Label
    Friend WithEvents picBargashtBeSafheyGhabl As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
