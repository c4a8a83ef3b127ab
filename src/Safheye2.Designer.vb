<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Safheye2
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Safheye2))
        Me.Asamy1 = New SalnamehSalamat.Asamy
        Me.ShoroMohasebatRejimyVaLaghary1 = New SalnamehSalamat.ShoroMohasebatRejimyVaLaghary
        Me.MohasebehShakhesha1 = New SalnamehSalamat.MohasebehShakhesha
        Me.Tab1 = New SalnamehSalamat.Tab
        Me.SuspendLayout()
        '
        'Asamy1
        '
        Me.Asamy1.BackColor = System.Drawing.Color.White
        Me.Asamy1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Asamy1.Location = New System.Drawing.Point(0, 37)
        Me.Asamy1.Name = "Asamy1"
        Me.Asamy1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Asamy1.Size = New System.Drawing.Size(496, 251)
        Me.Asamy1.TabIndex = 3
        '
        'ShoroMohasebatRejimyVaLaghary1
        '
        Me.ShoroMohasebatRejimyVaLaghary1.BackgroundImage = CType(resources.GetObject("ShoroMohasebatRejimyVaLaghary1.BackgroundImage"), System.Drawing.Image)
        Me.ShoroMohasebatRejimyVaLaghary1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ShoroMohasebatRejimyVaLaghary1.Location = New System.Drawing.Point(0, 37)
        Me.ShoroMohasebatRejimyVaLaghary1.Name = "ShoroMohasebatRejimyVaLaghary1"
        Me.ShoroMohasebatRejimyVaLaghary1.Size = New System.Drawing.Size(496, 251)
        Me.ShoroMohasebatRejimyVaLaghary1.TabIndex = 2
        '
        'MohasebehShakhesha1
        '
        Me.MohasebehShakhesha1.BackColor = System.Drawing.Color.Black
        Me.MohasebehShakhesha1.BackgroundImage = CType(resources.GetObject("MohasebehShakhesha1.BackgroundImage"), System.Drawing.Image)
        Me.MohasebehShakhesha1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MohasebehShakhesha1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MohasebehShakhesha1.ForeColor = System.Drawing.Color.White
        Me.MohasebehShakhesha1.Location = New System.Drawing.Point(0, 0)
        Me.MohasebehShakhesha1.Name = "MohasebehShakhesha1"
        Me.MohasebehShakhesha1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MohasebehShakhesha1.Size = New System.Drawing.Size(496, 288)
        Me.MohasebehShakhesha1.TabIndex = 1
        Me.MohasebehShakhesha1.Visible = False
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
        Me.Tab1.TextTab1 = "فرهنگ اسامی"
        Me.Tab1.TextTab2 = "محاسبات رژیمی"
        Me.Tab1.TextTab3 = ""
        Me.Tab1.TextTab4 = ""
        '
        'Safheye2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Asamy1)
        Me.Controls.Add(Me.ShoroMohasebatRejimyVaLaghary1)
        Me.Controls.Add(Me.MohasebehShakhesha1)
        Me.Controls.Add(Me.Tab1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Safheye2"
        Me.Size = New System.Drawing.Size(496, 288)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab1 As SalnamehSalamat.Tab
    Friend WithEvents MohasebehShakhesha1 As SalnamehSalamat.MohasebehShakhesha
    Friend WithEvents ShoroMohasebatRejimyVaLaghary1 As SalnamehSalamat.ShoroMohasebatRejimyVaLaghary
    Friend WithEvents Asamy1 As SalnamehSalamat.Asamy

End Class
