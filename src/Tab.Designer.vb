<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tab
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
        Me.Tab1 = New System.Windows.Forms.Button
        Me.Tab2 = New System.Windows.Forms.Button
        Me.Tab3 = New System.Windows.Forms.Button
        Me.Tab4 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.BackTabButtonZamineh
        Me.Tab1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab1.FlatAppearance.BorderSize = 0
        Me.Tab1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.Location = New System.Drawing.Point(352, -11)
        Me.Tab1.MaximumSize = New System.Drawing.Size(106, 47)
        Me.Tab1.MinimumSize = New System.Drawing.Size(106, 47)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(106, 47)
        Me.Tab1.TabIndex = 0
        Me.Tab1.TabStop = False
        Me.Tab1.Text = "آزمون روانشناسی"
        Me.Tab1.UseVisualStyleBackColor = True
        Me.Tab1.Visible = False
        '
        'Tab2
        '
        Me.Tab2.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.BackTabButtonZamineh
        Me.Tab2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab2.FlatAppearance.BorderSize = 0
        Me.Tab2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab2.Location = New System.Drawing.Point(247, -11)
        Me.Tab2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Tab2.MaximumSize = New System.Drawing.Size(106, 47)
        Me.Tab2.MinimumSize = New System.Drawing.Size(106, 47)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(106, 47)
        Me.Tab2.TabIndex = 1
        Me.Tab2.TabStop = False
        Me.Tab2.Text = "آزمون روانشناسی"
        Me.Tab2.UseVisualStyleBackColor = True
        Me.Tab2.Visible = False
        '
        'Tab3
        '
        Me.Tab3.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.BackTabButtonZamineh
        Me.Tab3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab3.FlatAppearance.BorderSize = 0
        Me.Tab3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab3.Location = New System.Drawing.Point(142, -11)
        Me.Tab3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Tab3.MaximumSize = New System.Drawing.Size(106, 47)
        Me.Tab3.MinimumSize = New System.Drawing.Size(106, 47)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Size = New System.Drawing.Size(106, 47)
        Me.Tab3.TabIndex = 2
        Me.Tab3.TabStop = False
        Me.Tab3.Text = "آزمون روانشناسی"
        Me.Tab3.UseVisualStyleBackColor = True
        Me.Tab3.Visible = False
        '
        'Tab4
        '
        Me.Tab4.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.BackTabButtonZamineh
        Me.Tab4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab4.FlatAppearance.BorderSize = 0
        Me.Tab4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab4.Location = New System.Drawing.Point(37, -11)
        Me.Tab4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Tab4.MaximumSize = New System.Drawing.Size(106, 47)
        Me.Tab4.MinimumSize = New System.Drawing.Size(106, 47)
        Me.Tab4.Name = "Tab4"
        Me.Tab4.Size = New System.Drawing.Size(106, 47)
        Me.Tab4.TabIndex = 3
        Me.Tab4.TabStop = False
        Me.Tab4.Text = "آزمون روانشناسی"
        Me.Tab4.UseVisualStyleBackColor = True
        Me.Tab4.Visible = False
        '
        'Tab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.BackTab
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.Tab4)
        Me.Controls.Add(Me.Tab3)
        Me.Controls.Add(Me.Tab2)
        Me.Controls.Add(Me.Tab1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximumSize = New System.Drawing.Size(496, 36)
        Me.MinimumSize = New System.Drawing.Size(496, 36)
        Me.Name = "Tab"
        Me.Size = New System.Drawing.Size(496, 36)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab1 As System.Windows.Forms.Button
    Friend WithEvents Tab2 As System.Windows.Forms.Button
    Friend WithEvents Tab3 As System.Windows.Forms.Button
    Friend WithEvents Tab4 As System.Windows.Forms.Button

End Class
