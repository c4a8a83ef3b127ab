<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Alaghemandyha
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
      Me.cboJostejoo = New System.Windows.Forms.ComboBox
      Me.picPakKardan = New System.Windows.Forms.PictureBox
      Me.picCornerJostejoo = New System.Windows.Forms.PictureBox
      CType(Me.picPakKardan, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.picCornerJostejoo, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'cboJostejoo
      '
      Me.cboJostejoo.BackColor = System.Drawing.Color.White
      Me.cboJostejoo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
      Me.cboJostejoo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
      Me.cboJostejoo.FormattingEnabled = True
      Me.cboJostejoo.Location = New System.Drawing.Point(0, 3)
      Me.cboJostejoo.Name = "cboJostejoo"
      Me.cboJostejoo.Size = New System.Drawing.Size(496, 350)
      Me.cboJostejoo.TabIndex = 1
      '
      'picPakKardan
      '
      Me.picPakKardan.BackColor = System.Drawing.Color.White
      Me.picPakKardan.Image = My.Resources.Resources.HazfAlaghehmandy1
      Me.picPakKardan.Location = New System.Drawing.Point(25, 6)
      Me.picPakKardan.Name = "picPakKardan"
      Me.picPakKardan.Size = New System.Drawing.Size(16, 16)
      Me.picPakKardan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
      Me.picPakKardan.TabIndex = 3
      Me.picPakKardan.TabStop = False
      '
      'picCornerJostejoo
      '
      Me.picCornerJostejoo.BackColor = System.Drawing.Color.White
      Me.picCornerJostejoo.Image = My.Resources.Resources.AlaghehmandyRastClick
      Me.picCornerJostejoo.Location = New System.Drawing.Point(4, 6)
      Me.picCornerJostejoo.Name = "picCornerJostejoo"
      Me.picCornerJostejoo.Size = New System.Drawing.Size(16, 16)
      Me.picCornerJostejoo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
      Me.picCornerJostejoo.TabIndex = 2
      Me.picCornerJostejoo.TabStop = False
      '
      'Alaghemandyha
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.Black
      Me.Controls.Add(Me.picPakKardan)
      Me.Controls.Add(Me.picCornerJostejoo)
      Me.Controls.Add(Me.cboJostejoo)
      Me.Name = "Alaghemandyha"
      Me.Size = New System.Drawing.Size(496, 353)
      CType(Me.picPakKardan, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.picCornerJostejoo, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub
    Friend WithEvents cboJostejoo As System.Windows.Forms.ComboBox
    Friend WithEvents picCornerJostejoo As System.Windows.Forms.PictureBox
    Friend WithEvents picPakKardan As System.Windows.Forms.PictureBox
End Class
