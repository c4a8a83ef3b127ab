<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoozshomarPezeshky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoozshomarPezeshky))
        Me.txtRoozShomar = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblTarikhMiladi = New System.Windows.Forms.Label
        Me.lblTarikhShamsi = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtRoozShomar
        '
        Me.txtRoozShomar.BackColor = System.Drawing.Color.White
        Me.txtRoozShomar.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRoozShomar.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtRoozShomar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtRoozShomar.Location = New System.Drawing.Point(1, 28)
        Me.txtRoozShomar.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRoozShomar.Multiline = True
        Me.txtRoozShomar.Name = "txtRoozShomar"
        Me.txtRoozShomar.ReadOnly = True
        Me.txtRoozShomar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtRoozShomar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRoozShomar.Size = New System.Drawing.Size(493, 223)
        Me.txtRoozShomar.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.lblTarikhShamsi)
        Me.Panel1.Controls.Add(Me.lblTarikhMiladi)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 26)
        Me.Panel1.TabIndex = 3
        '
        'lblTarikhMiladi
        '
        Me.lblTarikhMiladi.BackColor = System.Drawing.Color.Transparent
        Me.lblTarikhMiladi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lblTarikhMiladi.Location = New System.Drawing.Point(17, 7)
        Me.lblTarikhMiladi.Name = "lblTarikhMiladi"
        Me.lblTarikhMiladi.Size = New System.Drawing.Size(151, 13)
        Me.lblTarikhMiladi.TabIndex = 3
        Me.lblTarikhMiladi.Text = "تست"
        Me.lblTarikhMiladi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTarikhShamsi
        '
        Me.lblTarikhShamsi.BackColor = System.Drawing.Color.Transparent
        Me.lblTarikhShamsi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lblTarikhShamsi.Location = New System.Drawing.Point(334, 7)
        Me.lblTarikhShamsi.Name = "lblTarikhShamsi"
        Me.lblTarikhShamsi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTarikhShamsi.Size = New System.Drawing.Size(145, 13)
        Me.lblTarikhShamsi.TabIndex = 4
        Me.lblTarikhShamsi.Text = "بیلبیلیبل "
        '
        'RoozshomarPezeshky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtRoozShomar)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "RoozshomarPezeshky"
        Me.Size = New System.Drawing.Size(496, 251)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRoozShomar As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblTarikhMiladi As System.Windows.Forms.Label
    Friend WithEvents lblTarikhShamsi As System.Windows.Forms.Label

End Class
