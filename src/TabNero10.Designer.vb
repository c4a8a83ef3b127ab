<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabNero10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TabNero10))
        Me.Tab4 = New System.Windows.Forms.Button()
        Me.Tab3 = New System.Windows.Forms.Button()
        Me.Tab2 = New System.Windows.Forms.Button()
        Me.Tab1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Tab4
        '
        Me.Tab4.BackColor = System.Drawing.Color.Transparent
        Me.Tab4.BackgroundImage = My.Resources.Resources.TabNero10Pishfarz
        Me.Tab4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Tab4.FlatAppearance.BorderSize = 0
        Me.Tab4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab4.ForeColor = System.Drawing.Color.White
        Me.Tab4.Location = New System.Drawing.Point(10, -20)
        Me.Tab4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Tab4.MaximumSize = New System.Drawing.Size(120, 90)
        Me.Tab4.MinimumSize = New System.Drawing.Size(120, 90)
        Me.Tab4.Name = "Tab4"
        Me.Tab4.Size = New System.Drawing.Size(120, 90)
        Me.Tab4.TabIndex = 7
        Me.Tab4.TabStop = False
        Me.Tab4.Text = "تست"
        Me.Tab4.UseVisualStyleBackColor = False
        Me.Tab4.Visible = False
        '
        'Tab3
        '
        Me.Tab3.BackColor = System.Drawing.Color.Transparent
        Me.Tab3.BackgroundImage = My.Resources.Resources.TabNero10Pishfarz
        Me.Tab3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Tab3.FlatAppearance.BorderSize = 0
        Me.Tab3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab3.ForeColor = System.Drawing.Color.White
        Me.Tab3.Location = New System.Drawing.Point(129, -20)
        Me.Tab3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Tab3.MaximumSize = New System.Drawing.Size(120, 90)
        Me.Tab3.MinimumSize = New System.Drawing.Size(120, 90)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Size = New System.Drawing.Size(120, 90)
        Me.Tab3.TabIndex = 6
        Me.Tab3.TabStop = False
        Me.Tab3.Text = "تست"
        Me.Tab3.UseVisualStyleBackColor = False
        Me.Tab3.Visible = False
        '
        'Tab2
        '
        Me.Tab2.BackColor = System.Drawing.Color.Transparent
        Me.Tab2.BackgroundImage = My.Resources.Resources.TabNero10Pishfarz
        Me.Tab2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Tab2.FlatAppearance.BorderSize = 0
        Me.Tab2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab2.ForeColor = System.Drawing.Color.White
        Me.Tab2.Location = New System.Drawing.Point(248, -20)
        Me.Tab2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Tab2.MaximumSize = New System.Drawing.Size(120, 90)
        Me.Tab2.MinimumSize = New System.Drawing.Size(120, 90)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(120, 90)
        Me.Tab2.TabIndex = 5
        Me.Tab2.TabStop = False
        Me.Tab2.Text = "تست"
        Me.Tab2.UseVisualStyleBackColor = False
        Me.Tab2.Visible = False
        '
        'Tab1
        '
        Me.Tab1.BackColor = System.Drawing.Color.Transparent
        Me.Tab1.BackgroundImage = My.Resources.Resources.TabNero10Pishfarz
        Me.Tab1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Tab1.FlatAppearance.BorderSize = 0
        Me.Tab1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Tab1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Tab1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tab1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.ForeColor = System.Drawing.Color.White
        Me.Tab1.Location = New System.Drawing.Point(367, -20)
        Me.Tab1.MaximumSize = New System.Drawing.Size(120, 90)
        Me.Tab1.MinimumSize = New System.Drawing.Size(120, 70)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(120, 90)
        Me.Tab1.TabIndex = 4
        Me.Tab1.TabStop = False
        Me.Tab1.Text = "روانشناسی"
        Me.Tab1.UseVisualStyleBackColor = False
        Me.Tab1.Visible = False
        '
        'TabNero10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.Tab4)
        Me.Controls.Add(Me.Tab3)
        Me.Controls.Add(Me.Tab2)
        Me.Controls.Add(Me.Tab1)
        Me.Font = New System.Drawing.Font("Nazanin", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.Name = "TabNero10"
        Me.Size = New System.Drawing.Size(496, 72)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab4 As System.Windows.Forms.Button
    Friend WithEvents Tab3 As System.Windows.Forms.Button
    Friend WithEvents Tab2 As System.Windows.Forms.Button
    Friend WithEvents Tab1 As System.Windows.Forms.Button

End Class
