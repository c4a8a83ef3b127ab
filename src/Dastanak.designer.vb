<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dastanak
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dastanak))
        Me.EntekhabKetab1 = New SalnamehSalamat.EntekhabKetab
        Me.NamyeshKetab1 = New SalnamehSalamat.NamyeshKetab
        Me.SuspendLayout()
        '
        'EntekhabKetab1
        '
        Me.EntekhabKetab1.BackgroundImage = CType(resources.GetObject("EntekhabKetab1.BackgroundImage"), System.Drawing.Image)
        Me.EntekhabKetab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.EntekhabKetab1.Location = New System.Drawing.Point(0, 0)
        Me.EntekhabKetab1.Name = "EntekhabKetab1"
        Me.EntekhabKetab1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EntekhabKetab1.Size = New System.Drawing.Size(496, 287)
        Me.EntekhabKetab1.TabIndex = 0
        '
        'NamyeshKetab1
        '
        Me.NamyeshKetab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NamyeshKetab1.Location = New System.Drawing.Point(0, 0)
        Me.NamyeshKetab1.Name = "NamyeshKetab1"
        Me.NamyeshKetab1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NamyeshKetab1.Size = New System.Drawing.Size(496, 287)
        Me.NamyeshKetab1.TabIndex = 1
        '
        'Dastanak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EntekhabKetab1)
        Me.Controls.Add(Me.NamyeshKetab1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Dastanak"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 287)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EntekhabKetab1 As SalnamehSalamat.EntekhabKetab
    Friend WithEvents NamyeshKetab1 As SalnamehSalamat.NamyeshKetab

End Class
