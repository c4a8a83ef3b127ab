<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Saheye3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Saheye3))
        Me.EntekhabAzmoonRavanShenasy1 = New SalnamehSalamat.EntekhabAzmoonRavanShenasy()
        Me.GerftanAzmoonRavanshenasy1 = New SalnamehSalamat.GerftanAzmoonRavanshenasy()
        Me.EntekhabKetab1 = New SalnamehSalamat.EntekhabKetab()
        Me.NamyeshKetab1 = New SalnamehSalamat.NamyeshKetab()
        Me.Tab1 = New SalnamehSalamat.Tab()
        Me.SuspendLayout()
        '
        'EntekhabAzmoonRavanShenasy1
        '
        Me.EntekhabAzmoonRavanShenasy1.BackgroundImage = CType(resources.GetObject("EntekhabAzmoonRavanShenasy1.BackgroundImage"), System.Drawing.Image)
        Me.EntekhabAzmoonRavanShenasy1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.EntekhabAzmoonRavanShenasy1.Location = New System.Drawing.Point(0, 37)
        Me.EntekhabAzmoonRavanShenasy1.Name = "EntekhabAzmoonRavanShenasy1"
        Me.EntekhabAzmoonRavanShenasy1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EntekhabAzmoonRavanShenasy1.Size = New System.Drawing.Size(496, 251)
        Me.EntekhabAzmoonRavanShenasy1.TabIndex = 4
        '
        'GerftanAzmoonRavanshenasy1
        '
        Me.GerftanAzmoonRavanshenasy1.BackgroundImage = CType(resources.GetObject("GerftanAzmoonRavanshenasy1.BackgroundImage"), System.Drawing.Image)
        Me.GerftanAzmoonRavanshenasy1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GerftanAzmoonRavanshenasy1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GerftanAzmoonRavanshenasy1.Location = New System.Drawing.Point(0, 0)
        Me.GerftanAzmoonRavanshenasy1.Name = "GerftanAzmoonRavanshenasy1"
        Me.GerftanAzmoonRavanshenasy1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GerftanAzmoonRavanshenasy1.Size = New System.Drawing.Size(496, 290)
        Me.GerftanAzmoonRavanshenasy1.TabIndex = 3
        Me.GerftanAzmoonRavanshenasy1.Visible = False
        '
        'EntekhabKetab1
        '
        Me.EntekhabKetab1.BackgroundImage = CType(resources.GetObject("EntekhabKetab1.BackgroundImage"), System.Drawing.Image)
        Me.EntekhabKetab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.EntekhabKetab1.Location = New System.Drawing.Point(0, 35)
        Me.EntekhabKetab1.Name = "EntekhabKetab1"
        Me.EntekhabKetab1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.EntekhabKetab1.Size = New System.Drawing.Size(496, 253)
        Me.EntekhabKetab1.TabIndex = 2
        Me.EntekhabKetab1.Visible = False
        '
        'NamyeshKetab1
        '
        Me.NamyeshKetab1.BackgroundImage = CType(resources.GetObject("NamyeshKetab1.BackgroundImage"), System.Drawing.Image)
        Me.NamyeshKetab1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NamyeshKetab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NamyeshKetab1.Location = New System.Drawing.Point(0, 0)
        Me.NamyeshKetab1.Name = "NamyeshKetab1"
        Me.NamyeshKetab1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NamyeshKetab1.Size = New System.Drawing.Size(496, 288)
        Me.NamyeshKetab1.TabIndex = 1
        Me.NamyeshKetab1.Visible = False
        '
        'Tab1
        '
        Me.Tab1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Tab1.BackgroundImage = CType(resources.GetObject("Tab1.BackgroundImage"), System.Drawing.Image)
        Me.Tab1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Tab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.FontTab1 = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.FontTab2 = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.FontTab3 = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.FontTab4 = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tab1.Location = New System.Drawing.Point(0, 0)
        Me.Tab1.MaximumSize = New System.Drawing.Size(496, 36)
        Me.Tab1.MinimumSize = New System.Drawing.Size(496, 36)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.RangNevshtehTabha = System.Drawing.SystemColors.ControlText
        Me.Tab1.SedaPakhshSahvad = True
        Me.Tab1.Size = New System.Drawing.Size(496, 36)
        Me.Tab1.TabIndex = 0
        Me.Tab1.TedadTabha = 2
        Me.Tab1.TextTab1 = "آزمون روانشناسی"
        Me.Tab1.TextTab2 = "داستان کوتاه"
        Me.Tab1.TextTab3 = ""
        Me.Tab1.TextTab4 = ""
        '
        'Saheye3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.EntekhabAzmoonRavanShenasy1)
        Me.Controls.Add(Me.GerftanAzmoonRavanshenasy1)
        Me.Controls.Add(Me.EntekhabKetab1)
        Me.Controls.Add(Me.NamyeshKetab1)
        Me.Controls.Add(Me.Tab1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Saheye3"
        Me.Size = New System.Drawing.Size(496, 288)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab1 As SalnamehSalamat.Tab
    Friend WithEvents NamyeshKetab1 As SalnamehSalamat.NamyeshKetab
    Friend WithEvents EntekhabKetab1 As SalnamehSalamat.EntekhabKetab
    Friend WithEvents GerftanAzmoonRavanshenasy1 As SalnamehSalamat.GerftanAzmoonRavanshenasy
    Friend WithEvents EntekhabAzmoonRavanShenasy1 As SalnamehSalamat.EntekhabAzmoonRavanShenasy

End Class
