<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Safheye1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Safheye1))
        Me.Tab1 = New SalnamehSalamat.Tab
        Me.TaghvimRooz1 = New SalnamehSalamat.TaghvimRooz
        Me.RoozshomarPezeshky1 = New SalnamehSalamat.RoozshomarPezeshky
        Me.FalnamehHafez1 = New SalnamehSalamat.FalnamehHafez
        Me.SuspendLayout()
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
        Me.Tab1.TedadTabha = 3
        Me.Tab1.TextTab1 = "تقویم روز"
        Me.Tab1.TextTab2 = "روزشمار پزشکی"
        Me.Tab1.TextTab3 = "فالنامه حافظ"
        Me.Tab1.TextTab4 = "آزمون روانشناسی"
        '
        'TaghvimRooz1
        '
        Me.TaghvimRooz1.BackgroundImage = CType(resources.GetObject("TaghvimRooz1.BackgroundImage"), System.Drawing.Image)
        Me.TaghvimRooz1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TaghvimRooz1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TaghvimRooz1.Location = New System.Drawing.Point(0, 36)
        Me.TaghvimRooz1.Name = "TaghvimRooz1"
        Me.TaghvimRooz1.Size = New System.Drawing.Size(496, 251)
        Me.TaghvimRooz1.TabIndex = 1
        '
        'RoozshomarPezeshky1
        '
        Me.RoozshomarPezeshky1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RoozshomarPezeshky1.Location = New System.Drawing.Point(0, 36)
        Me.RoozshomarPezeshky1.Name = "RoozshomarPezeshky1"
        Me.RoozshomarPezeshky1.Size = New System.Drawing.Size(496, 251)
        Me.RoozshomarPezeshky1.TabIndex = 2
        '
        'FalnamehHafez1
        '
        Me.FalnamehHafez1.BackColor = System.Drawing.Color.White
        Me.FalnamehHafez1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FalnamehHafez1.Location = New System.Drawing.Point(0, 36)
        Me.FalnamehHafez1.Name = "FalnamehHafez1"
        Me.FalnamehHafez1.SedaPakhshSahvad = True
        Me.FalnamehHafez1.Size = New System.Drawing.Size(496, 251)
        Me.FalnamehHafez1.TabIndex = 3
        '
        'Safheye1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TaghvimRooz1)
        Me.Controls.Add(Me.FalnamehHafez1)
        Me.Controls.Add(Me.RoozshomarPezeshky1)
        Me.Controls.Add(Me.Tab1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Safheye1"
        Me.Size = New System.Drawing.Size(496, 288)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab1 As SalnamehSalamat.Tab
    Friend WithEvents TaghvimRooz1 As SalnamehSalamat.TaghvimRooz
    Friend WithEvents RoozshomarPezeshky1 As SalnamehSalamat.RoozshomarPezeshky
    Friend WithEvents FalnamehHafez1 As SalnamehSalamat.FalnamehHafez

End Class
