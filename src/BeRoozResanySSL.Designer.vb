<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BeRoozResanySSL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BeRoozResanySSL))
        Me.BeRoozResan1 = New SalnamehSalamat.BeRoozResan
        Me.DaryaftFileBeRoozResany1 = New SalnamehSalamat.DaryaftFileBeRoozResany
        Me.SuspendLayout()
        '
        'BeRoozResan1
        '
        Me.BeRoozResan1.BackColor = System.Drawing.Color.White
        Me.BeRoozResan1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BeRoozResan1.Location = New System.Drawing.Point(0, 0)
        Me.BeRoozResan1.Name = "BeRoozResan1"
        Me.BeRoozResan1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BeRoozResan1.Size = New System.Drawing.Size(496, 288)
        Me.BeRoozResan1.TabIndex = 0
        '
        'DaryaftFileBeRoozResany1
        '
        Me.DaryaftFileBeRoozResany1.BackgroundImage = CType(resources.GetObject("DaryaftFileBeRoozResany1.BackgroundImage"), System.Drawing.Image)
        Me.DaryaftFileBeRoozResany1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DaryaftFileBeRoozResany1.Location = New System.Drawing.Point(0, 0)
        Me.DaryaftFileBeRoozResany1.Name = "DaryaftFileBeRoozResany1"
        Me.DaryaftFileBeRoozResany1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DaryaftFileBeRoozResany1.Size = New System.Drawing.Size(496, 288)
        Me.DaryaftFileBeRoozResany1.TabIndex = 1
        '
        'BeRoozResanySSL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DaryaftFileBeRoozResany1)
        Me.Controls.Add(Me.BeRoozResan1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "BeRoozResanySSL"
        Me.Size = New System.Drawing.Size(496, 288)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BeRoozResan1 As SalnamehSalamat.BeRoozResan
    Friend WithEvents DaryaftFileBeRoozResany1 As DaryaftFileBeRoozResany

End Class
