<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShoroMohasebatRejimyVaLaghary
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
    Friend WithEvents picShoro As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShoroMohasebatRejimyVaLaghary))
        Me.picShoro = New System.Windows.Forms.PictureBox
        CType(Me.picShoro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picShoro
        '
        Me.picShoro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picShoro.Image = My.Resources.btnShoroMohasebatPishfarz
        Me.picShoro.Location = New System.Drawing.Point(19, 127)
        Me.picShoro.Name = "picShoro"
        Me.picShoro.Size = New System.Drawing.Size(116, 80)
        Me.picShoro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picShoro.TabIndex = 0
        Me.picShoro.TabStop = False
        '
        'ShoroMohasebatRejimyVaLaghary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.picShoro)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "ShoroMohasebatRejimyVaLaghary"
        Me.Size = New System.Drawing.Size(496, 251)
        CType(Me.picShoro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
