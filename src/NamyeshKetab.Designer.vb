<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NamyeshKetab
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
        Me.picBargashtBeSafheyGhabl = New System.Windows.Forms.PictureBox
        Me.lblNamDastanak = New System.Windows.Forms.Label
        Me.txtMatn = New System.Windows.Forms.TextBox
        Me.pnlSetareh = New System.Windows.Forms.Panel
        Me.lblEmtiaz = New System.Windows.Forms.Label
        Me.rBtn1Setareh = New System.Windows.Forms.RadioButton
        Me.rBtn2Setareh = New System.Windows.Forms.RadioButton
        Me.rBtn3Setareh = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSetareh.SuspendLayout()
        Me.SuspendLayout()
        '
        'picBargashtBeSafheyGhabl
        '
        Me.picBargashtBeSafheyGhabl.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picBargashtBeSafheyGhabl.Image = My.Resources.Resources.picBarghshtBeSafheyGhablPishfarz
        Me.picBargashtBeSafheyGhabl.Location = New System.Drawing.Point(199, 1)
        Me.picBargashtBeSafheyGhabl.Name = "picBargashtBeSafheyGhabl"
        Me.picBargashtBeSafheyGhabl.Size = New System.Drawing.Size(99, 8)
        Me.picBargashtBeSafheyGhabl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBargashtBeSafheyGhabl.TabIndex = 3
        Me.picBargashtBeSafheyGhabl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picBargashtBeSafheyGhabl, "بازگشت به فهرست داستان ها")
        '
        'lblNamDastanak
        '
        Me.lblNamDastanak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNamDastanak.BackColor = System.Drawing.Color.Transparent
        Me.lblNamDastanak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNamDastanak.Location = New System.Drawing.Point(1, 12)
        Me.lblNamDastanak.Name = "lblNamDastanak"
        Me.lblNamDastanak.Size = New System.Drawing.Size(494, 20)
        Me.lblNamDastanak.TabIndex = 0
        Me.lblNamDastanak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMatn
        '
        Me.txtMatn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMatn.BackColor = System.Drawing.Color.White
        Me.txtMatn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMatn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMatn.Location = New System.Drawing.Point(1, 34)
        Me.txtMatn.Multiline = True
        Me.txtMatn.Name = "txtMatn"
        Me.txtMatn.ReadOnly = True
        Me.txtMatn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMatn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMatn.Size = New System.Drawing.Size(494, 226)
        Me.txtMatn.TabIndex = 1
        '
        'pnlSetareh
        '
        Me.pnlSetareh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSetareh.BackColor = System.Drawing.Color.Transparent
        Me.pnlSetareh.Controls.Add(Me.rBtn3Setareh)
        Me.pnlSetareh.Controls.Add(Me.rBtn2Setareh)
        Me.pnlSetareh.Controls.Add(Me.rBtn1Setareh)
        Me.pnlSetareh.Controls.Add(Me.lblEmtiaz)
        Me.pnlSetareh.Location = New System.Drawing.Point(1, 262)
        Me.pnlSetareh.Name = "pnlSetareh"
        Me.pnlSetareh.Size = New System.Drawing.Size(494, 24)
        Me.pnlSetareh.TabIndex = 2
        '
        'lblEmtiaz
        '
        Me.lblEmtiaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEmtiaz.Location = New System.Drawing.Point(384, 4)
        Me.lblEmtiaz.Name = "lblEmtiaz"
        Me.lblEmtiaz.Size = New System.Drawing.Size(106, 16)
        Me.lblEmtiaz.TabIndex = 0
        Me.lblEmtiaz.Text = "امتیاز این داستان :"
        '
        'rBtn1Setareh
        '
        Me.rBtn1Setareh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rBtn1Setareh.Location = New System.Drawing.Point(304, 3)
        Me.rBtn1Setareh.Name = "rBtn1Setareh"
        Me.rBtn1Setareh.Size = New System.Drawing.Size(76, 18)
        Me.rBtn1Setareh.TabIndex = 1
        Me.rBtn1Setareh.Text = "تک ستاره"
        Me.rBtn1Setareh.UseVisualStyleBackColor = True
        '
        'rBtn2Setareh
        '
        Me.rBtn2Setareh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rBtn2Setareh.Location = New System.Drawing.Point(224, 3)
        Me.rBtn2Setareh.Name = "rBtn2Setareh"
        Me.rBtn2Setareh.Size = New System.Drawing.Size(76, 18)
        Me.rBtn2Setareh.TabIndex = 2
        Me.rBtn2Setareh.Text = "دو ستاره"
        Me.rBtn2Setareh.UseVisualStyleBackColor = True
        '
        'rBtn3Setareh
        '
        Me.rBtn3Setareh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rBtn3Setareh.Location = New System.Drawing.Point(144, 3)
        Me.rBtn3Setareh.Name = "rBtn3Setareh"
        Me.rBtn3Setareh.Size = New System.Drawing.Size(76, 18)
        Me.rBtn3Setareh.TabIndex = 3
        Me.rBtn3Setareh.Text = "سه ستاره"
        Me.rBtn3Setareh.UseVisualStyleBackColor = True
        '
        'NamyeshKetab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlSetareh)
        Me.Controls.Add(Me.txtMatn)
        Me.Controls.Add(Me.lblNamDastanak)
        Me.Controls.Add(Me.picBargashtBeSafheyGhabl)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "NamyeshKetab"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 288)
        CType(Me.picBargashtBeSafheyGhabl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSetareh.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picBargashtBeSafheyGhabl As System.Windows.Forms.PictureBox
    Friend WithEvents lblNamDastanak As System.Windows.Forms.Label
    Friend WithEvents txtMatn As System.Windows.Forms.TextBox
    Friend WithEvents pnlSetareh As System.Windows.Forms.Panel
    Friend WithEvents lblEmtiaz As System.Windows.Forms.Label
    Friend WithEvents rBtn1Setareh As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn2Setareh As System.Windows.Forms.RadioButton
    Friend WithEvents rBtn3Setareh As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
