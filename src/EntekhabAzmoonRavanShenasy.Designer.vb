<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntekhabAzmoonRavanShenasy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntekhabAzmoonRavanShenasy))
        Me.cmbJostejoo = New System.Windows.Forms.ComboBox
        Me.lblTedadSoalatAzmoon = New System.Windows.Forms.Label
        Me.lblTedadGozinhayHarSoal = New System.Windows.Forms.Label
        Me.lblManbaaAzmoon = New System.Windows.Forms.Label
        Me.btnShoroAzmoon = New System.Windows.Forms.Button
        Me.btnAzmoonhayBishtar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbJostejoo
        '
        Me.cmbJostejoo.FormattingEnabled = True
        Me.cmbJostejoo.Location = New System.Drawing.Point(0, 0)
        Me.cmbJostejoo.Name = "cmbJostejoo"
        Me.cmbJostejoo.Size = New System.Drawing.Size(496, 21)
        Me.cmbJostejoo.TabIndex = 0
        '
        'lblTedadSoalatAzmoon
        '
        Me.lblTedadSoalatAzmoon.BackColor = System.Drawing.Color.Transparent
        Me.lblTedadSoalatAzmoon.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblTedadSoalatAzmoon.Location = New System.Drawing.Point(3, 124)
        Me.lblTedadSoalatAzmoon.Name = "lblTedadSoalatAzmoon"
        Me.lblTedadSoalatAzmoon.Size = New System.Drawing.Size(490, 17)
        Me.lblTedadSoalatAzmoon.TabIndex = 1
        Me.lblTedadSoalatAzmoon.Text = "تعداد سوالات آزمون : -"
        Me.lblTedadSoalatAzmoon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTedadGozinhayHarSoal
        '
        Me.lblTedadGozinhayHarSoal.BackColor = System.Drawing.Color.Transparent
        Me.lblTedadGozinhayHarSoal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblTedadGozinhayHarSoal.Location = New System.Drawing.Point(0, 141)
        Me.lblTedadGozinhayHarSoal.Name = "lblTedadGozinhayHarSoal"
        Me.lblTedadGozinhayHarSoal.Size = New System.Drawing.Size(490, 17)
        Me.lblTedadGozinhayHarSoal.TabIndex = 2
        Me.lblTedadGozinhayHarSoal.Text = "تعداد گزینه های هر سوال : -"
        Me.lblTedadGozinhayHarSoal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblManbaaAzmoon
        '
        Me.lblManbaaAzmoon.BackColor = System.Drawing.Color.Transparent
        Me.lblManbaaAzmoon.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblManbaaAzmoon.Location = New System.Drawing.Point(3, 158)
        Me.lblManbaaAzmoon.Name = "lblManbaaAzmoon"
        Me.lblManbaaAzmoon.Size = New System.Drawing.Size(490, 66)
        Me.lblManbaaAzmoon.TabIndex = 3
        Me.lblManbaaAzmoon.Text = "-"
        Me.lblManbaaAzmoon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnShoroAzmoon
        '
        Me.btnShoroAzmoon.Location = New System.Drawing.Point(145, 225)
        Me.btnShoroAzmoon.Name = "btnShoroAzmoon"
        Me.btnShoroAzmoon.Size = New System.Drawing.Size(103, 23)
        Me.btnShoroAzmoon.TabIndex = 4
        Me.btnShoroAzmoon.Text = "شروع آزمون"
        Me.btnShoroAzmoon.UseVisualStyleBackColor = True
        '
        'btnAzmoonhayBishtar
        '
        Me.btnAzmoonhayBishtar.Location = New System.Drawing.Point(248, 225)
        Me.btnAzmoonhayBishtar.Name = "btnAzmoonhayBishtar"
        Me.btnAzmoonhayBishtar.Size = New System.Drawing.Size(103, 23)
        Me.btnAzmoonhayBishtar.TabIndex = 5
        Me.btnAzmoonhayBishtar.Text = "آزمون های بیشتر"
        Me.btnAzmoonhayBishtar.UseVisualStyleBackColor = True
        '
        'EntekhabAzmoonRavanShenasy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.btnAzmoonhayBishtar)
        Me.Controls.Add(Me.btnShoroAzmoon)
        Me.Controls.Add(Me.lblManbaaAzmoon)
        Me.Controls.Add(Me.lblTedadGozinhayHarSoal)
        Me.Controls.Add(Me.lblTedadSoalatAzmoon)
        Me.Controls.Add(Me.cmbJostejoo)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "EntekhabAzmoonRavanShenasy"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 251)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmbJostejoo As System.Windows.Forms.ComboBox
    Friend WithEvents lblTedadSoalatAzmoon As System.Windows.Forms.Label
    Friend WithEvents lblTedadGozinhayHarSoal As System.Windows.Forms.Label
    Friend WithEvents lblManbaaAzmoon As System.Windows.Forms.Label
    Friend WithEvents btnShoroAzmoon As System.Windows.Forms.Button
    Friend WithEvents btnAzmoonhayBishtar As System.Windows.Forms.Button

End Class
