<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnKhoroj = New System.Windows.Forms.Button
        Me.btnFehrestMataleb = New System.Windows.Forms.Button
        Me.btnSafhehyNokhost = New System.Windows.Forms.Button
        Me.panelSalamat = New System.Windows.Forms.Panel
        Me.picSalamat = New System.Windows.Forms.PictureBox
        Me.SafhehyNokhost1 = New SalnamehSalamat.SafhehyNokhost
        Me.Darbareh1 = New SalnamehSalamat.Darbareh
        Me.FehrestMataleb1 = New SalnamehSalamat.FehrestMataleb
        Me.Tanzimat1 = New SalnamehSalamat.Tanzimat
        Me.Saheye31 = New SalnamehSalamat.Saheye3
        Me.Safheye21 = New SalnamehSalamat.Safheye2
        Me.Safheye11 = New SalnamehSalamat.Safheye1
        Me.BeRoozResanySSL1 = New SalnamehSalamat.BeRoozResanySSL
        Me.picMinimize = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panelSalamat.SuspendLayout()
        CType(Me.picSalamat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnKhoroj
        '
        Me.btnKhoroj.BackColor = System.Drawing.Color.Transparent
        Me.btnKhoroj.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.picbtnKhorojPishfarz
        Me.btnKhoroj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnKhoroj.FlatAppearance.BorderSize = 0
        Me.btnKhoroj.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnKhoroj.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnKhoroj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKhoroj.Location = New System.Drawing.Point(363, 411)
        Me.btnKhoroj.Name = "btnKhoroj"
        Me.btnKhoroj.Size = New System.Drawing.Size(115, 28)
        Me.btnKhoroj.TabIndex = 11
        Me.btnKhoroj.UseVisualStyleBackColor = False
        '
        'btnFehrestMataleb
        '
        Me.btnFehrestMataleb.BackColor = System.Drawing.Color.Transparent
        Me.btnFehrestMataleb.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.picbtnFehrestMatalebPishfarz
        Me.btnFehrestMataleb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnFehrestMataleb.FlatAppearance.BorderSize = 0
        Me.btnFehrestMataleb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnFehrestMataleb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnFehrestMataleb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFehrestMataleb.Location = New System.Drawing.Point(363, 376)
        Me.btnFehrestMataleb.Name = "btnFehrestMataleb"
        Me.btnFehrestMataleb.Size = New System.Drawing.Size(115, 28)
        Me.btnFehrestMataleb.TabIndex = 10
        Me.btnFehrestMataleb.UseVisualStyleBackColor = False
        '
        'btnSafhehyNokhost
        '
        Me.btnSafhehyNokhost.BackColor = System.Drawing.Color.Transparent
        Me.btnSafhehyNokhost.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.picbtnSafheyNokhostPishfarz
        Me.btnSafhehyNokhost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSafhehyNokhost.FlatAppearance.BorderSize = 0
        Me.btnSafhehyNokhost.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSafhehyNokhost.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSafhehyNokhost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSafhehyNokhost.Location = New System.Drawing.Point(363, 342)
        Me.btnSafhehyNokhost.Name = "btnSafhehyNokhost"
        Me.btnSafhehyNokhost.Size = New System.Drawing.Size(115, 28)
        Me.btnSafhehyNokhost.TabIndex = 9
        Me.btnSafhehyNokhost.UseVisualStyleBackColor = False
        '
        'panelSalamat
        '
        Me.panelSalamat.BackgroundImage = CType(resources.GetObject("panelSalamat.BackgroundImage"), System.Drawing.Image)
        Me.panelSalamat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelSalamat.Controls.Add(Me.picSalamat)
        Me.panelSalamat.Location = New System.Drawing.Point(23, 331)
        Me.panelSalamat.Name = "panelSalamat"
        Me.panelSalamat.Size = New System.Drawing.Size(115, 117)
        Me.panelSalamat.TabIndex = 21
        '
        'picSalamat
        '
        Me.picSalamat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSalamat.Image = Global.SalnamehSalamat.My.Resources.Resources.picSalamatPishfarz
        Me.picSalamat.Location = New System.Drawing.Point(0, 45)
        Me.picSalamat.Name = "picSalamat"
        Me.picSalamat.Size = New System.Drawing.Size(115, 72)
        Me.picSalamat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSalamat.TabIndex = 0
        Me.picSalamat.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSalamat, "پیرامون برنامه")
        '
        'SafhehyNokhost1
        '
        Me.SafhehyNokhost1.BackColor = System.Drawing.Color.White
        Me.SafhehyNokhost1.BackgroundImage = CType(resources.GetObject("SafhehyNokhost1.BackgroundImage"), System.Drawing.Image)
        Me.SafhehyNokhost1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SafhehyNokhost1.Location = New System.Drawing.Point(10, 29)
        Me.SafhehyNokhost1.Name = "SafhehyNokhost1"
        Me.SafhehyNokhost1.Size = New System.Drawing.Size(496, 288)
        Me.SafhehyNokhost1.TabIndex = 7
        '
        'Darbareh1
        '
        Me.Darbareh1.BackgroundImage = CType(resources.GetObject("Darbareh1.BackgroundImage"), System.Drawing.Image)
        Me.Darbareh1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Darbareh1.Location = New System.Drawing.Point(10, 29)
        Me.Darbareh1.Name = "Darbareh1"
        Me.Darbareh1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Darbareh1.Size = New System.Drawing.Size(496, 288)
        Me.Darbareh1.TabIndex = 22
        '
        'FehrestMataleb1
        '
        Me.FehrestMataleb1.BackColor = System.Drawing.Color.White
        Me.FehrestMataleb1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FehrestMataleb1.Location = New System.Drawing.Point(10, 29)
        Me.FehrestMataleb1.Name = "FehrestMataleb1"
        Me.FehrestMataleb1.SedaPakhshSahvad = True
        Me.FehrestMataleb1.Size = New System.Drawing.Size(496, 288)
        Me.FehrestMataleb1.TabIndex = 15
        Me.FehrestMataleb1.Visible = False
        '
        'Tanzimat1
        '
        Me.Tanzimat1.BackgroundImage = CType(resources.GetObject("Tanzimat1.BackgroundImage"), System.Drawing.Image)
        Me.Tanzimat1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Tanzimat1.Location = New System.Drawing.Point(10, 29)
        Me.Tanzimat1.Name = "Tanzimat1"
        Me.Tanzimat1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Tanzimat1.Size = New System.Drawing.Size(496, 288)
        Me.Tanzimat1.TabIndex = 19
        '
        'Saheye31
        '
        Me.Saheye31.Location = New System.Drawing.Point(10, 29)
        Me.Saheye31.Name = "Saheye31"
        Me.Saheye31.Size = New System.Drawing.Size(496, 288)
        Me.Saheye31.TabIndex = 18
        '
        'Safheye21
        '
        Me.Safheye21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Safheye21.Location = New System.Drawing.Point(10, 29)
        Me.Safheye21.Name = "Safheye21"
        Me.Safheye21.Size = New System.Drawing.Size(496, 288)
        Me.Safheye21.TabIndex = 17
        '
        'Safheye11
        '
        Me.Safheye11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Safheye11.Location = New System.Drawing.Point(10, 29)
        Me.Safheye11.Name = "Safheye11"
        Me.Safheye11.Size = New System.Drawing.Size(496, 288)
        Me.Safheye11.TabIndex = 16
        '
        'BeRoozResanySSL1
        '
        Me.BeRoozResanySSL1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BeRoozResanySSL1.Location = New System.Drawing.Point(10, 29)
        Me.BeRoozResanySSL1.Name = "BeRoozResanySSL1"
        Me.BeRoozResanySSL1.Size = New System.Drawing.Size(496, 288)
        Me.BeRoozResanySSL1.TabIndex = 20
        '
        'picMinimize
        '
        Me.picMinimize.Image = Global.SalnamehSalamat.My.Resources.Resources.MinimizePishfarz
        Me.picMinimize.Location = New System.Drawing.Point(1, 0)
        Me.picMinimize.Name = "picMinimize"
        Me.picMinimize.Size = New System.Drawing.Size(49, 24)
        Me.picMinimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMinimize.TabIndex = 23
        Me.picMinimize.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SalnamehSalamat.My.Resources.Resources.BackBarnamehNormal
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(516, 463)
        Me.Controls.Add(Me.picMinimize)
        Me.Controls.Add(Me.SafhehyNokhost1)
        Me.Controls.Add(Me.Darbareh1)
        Me.Controls.Add(Me.panelSalamat)
        Me.Controls.Add(Me.btnKhoroj)
        Me.Controls.Add(Me.btnFehrestMataleb)
        Me.Controls.Add(Me.btnSafhehyNokhost)
        Me.Controls.Add(Me.FehrestMataleb1)
        Me.Controls.Add(Me.Tanzimat1)
        Me.Controls.Add(Me.Saheye31)
        Me.Controls.Add(Me.Safheye21)
        Me.Controls.Add(Me.Safheye11)
        Me.Controls.Add(Me.BeRoozResanySSL1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(516, 463)
        Me.MinimumSize = New System.Drawing.Size(516, 463)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SalnamehSalamat"
        Me.panelSalamat.ResumeLayout(False)
        Me.panelSalamat.PerformLayout()
        CType(Me.picSalamat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SafhehyNokhost1 As SafhehyNokhost
    Friend WithEvents btnKhoroj As System.Windows.Forms.Button
    Friend WithEvents btnFehrestMataleb As System.Windows.Forms.Button
    Friend WithEvents btnSafhehyNokhost As System.Windows.Forms.Button
    Friend WithEvents FehrestMataleb1 As FehrestMataleb
    Friend WithEvents Safheye11 As Safheye1
    Friend WithEvents Safheye21 As Safheye2
    Friend WithEvents Saheye31 As Saheye3
    Friend WithEvents Tanzimat1 As Tanzimat
    Friend WithEvents BeRoozResanySSL1 As BeRoozResanySSL
    Friend WithEvents panelSalamat As System.Windows.Forms.Panel
    Friend WithEvents picSalamat As System.Windows.Forms.PictureBox
    Friend WithEvents Darbareh1 As Darbareh
    Friend WithEvents picMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
