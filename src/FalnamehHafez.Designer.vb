<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FalnamehHafez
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
        Me.txtGhazal = New System.Windows.Forms.TextBox
        Me.txtTabir = New System.Windows.Forms.TextBox
        Me.btnGereftanFal = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtGhazal
        '
        Me.txtGhazal.BackColor = System.Drawing.Color.White
        Me.txtGhazal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGhazal.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtGhazal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtGhazal.Location = New System.Drawing.Point(8, 8)
        Me.txtGhazal.Multiline = True
        Me.txtGhazal.Name = "txtGhazal"
        Me.txtGhazal.ReadOnly = True
        Me.txtGhazal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGhazal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGhazal.Size = New System.Drawing.Size(480, 130)
        Me.txtGhazal.TabIndex = 1
        Me.txtGhazal.TabStop = False
        Me.txtGhazal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTabir
        '
        Me.txtTabir.BackColor = System.Drawing.Color.White
        Me.txtTabir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTabir.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtTabir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtTabir.Location = New System.Drawing.Point(8, 146)
        Me.txtTabir.Multiline = True
        Me.txtTabir.Name = "txtTabir"
        Me.txtTabir.ReadOnly = True
        Me.txtTabir.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTabir.Size = New System.Drawing.Size(480, 66)
        Me.txtTabir.TabIndex = 2
        Me.txtTabir.TabStop = False
        '
        'btnGereftanFal
        '
        Me.btnGereftanFal.Location = New System.Drawing.Point(196, 220)
        Me.btnGereftanFal.Name = "btnGereftanFal"
        Me.btnGereftanFal.Size = New System.Drawing.Size(103, 23)
        Me.btnGereftanFal.TabIndex = 0
        Me.btnGereftanFal.Text = "گرفتن فال"
        Me.btnGereftanFal.UseVisualStyleBackColor = True
        '
        'FalnamehHafez
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.btnGereftanFal)
        Me.Controls.Add(Me.txtTabir)
        Me.Controls.Add(Me.txtGhazal)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "FalnamehHafez"
        Me.Size = New System.Drawing.Size(496, 251)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtGhazal As System.Windows.Forms.TextBox
    Friend WithEvents txtTabir As System.Windows.Forms.TextBox
    Friend WithEvents btnGereftanFal As System.Windows.Forms.Button

End Class
