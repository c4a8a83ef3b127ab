<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaghvimMahaneh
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
        Me.lblMahGhabl = New System.Windows.Forms.Label()
        Me.lblNamMah = New System.Windows.Forms.Label()
        Me.lblMahBaad = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblMahGhabl
        '
        Me.lblMahGhabl.BackColor = System.Drawing.Color.Transparent
        Me.lblMahGhabl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMahGhabl.Location = New System.Drawing.Point(139, 2)
        Me.lblMahGhabl.Name = "lblMahGhabl"
        Me.lblMahGhabl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMahGhabl.Size = New System.Drawing.Size(18, 16)
        Me.lblMahGhabl.TabIndex = 0
        Me.lblMahGhabl.Text = ">"
        Me.lblMahGhabl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNamMah
        '
        Me.lblNamMah.BackColor = System.Drawing.Color.Transparent
        Me.lblNamMah.Location = New System.Drawing.Point(21, 2)
        Me.lblNamMah.Name = "lblNamMah"
        Me.lblNamMah.Size = New System.Drawing.Size(118, 16)
        Me.lblNamMah.TabIndex = 1
        Me.lblNamMah.Text = "فروردین"
        Me.lblNamMah.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMahBaad
        '
        Me.lblMahBaad.BackColor = System.Drawing.Color.Transparent
        Me.lblMahBaad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMahBaad.Location = New System.Drawing.Point(3, 2)
        Me.lblMahBaad.Name = "lblMahBaad"
        Me.lblMahBaad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMahBaad.Size = New System.Drawing.Size(18, 16)
        Me.lblMahBaad.TabIndex = 2
        Me.lblMahBaad.Text = "<"
        Me.lblMahBaad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaghvimMahaneh
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.lblMahBaad)
        Me.Controls.Add(Me.lblNamMah)
        Me.Controls.Add(Me.lblMahGhabl)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "TaghvimMahaneh"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(160, 140)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMahGhabl As System.Windows.Forms.Label
    Friend WithEvents lblNamMah As System.Windows.Forms.Label
    Friend WithEvents lblMahBaad As System.Windows.Forms.Label

End Class
