<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Darbareh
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Darbareh))
        Me.tmrAnimate = New System.Windows.Forms.Timer(Me.components)
        Me.PanelManba = New System.Windows.Forms.Panel()
        Me.lblManba = New System.Windows.Forms.Label()
        Me.btnBeRoozResany = New System.Windows.Forms.Button()
        Me.llblSite = New System.Windows.Forms.LinkLabel()
        Me.llblMail = New System.Windows.Forms.LinkLabel()
        Me.PanelManba.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelManba
        '
        Me.PanelManba.BackColor = System.Drawing.Color.White
        Me.PanelManba.Controls.Add(Me.lblManba)
        Me.PanelManba.Location = New System.Drawing.Point(196, 274)
        Me.PanelManba.Name = "PanelManba"
        Me.PanelManba.Size = New System.Drawing.Size(125, 25)
        Me.PanelManba.TabIndex = 8
        '
        'lblManba
        '
        Me.lblManba.AutoSize = True
        Me.lblManba.Location = New System.Drawing.Point(3, 17)
        Me.lblManba.Name = "lblManba"
        Me.lblManba.Size = New System.Drawing.Size(117, 234)
        Me.lblManba.TabIndex = 0
        Me.lblManba.Text = resources.GetString("lblManba.Text")
        '
        'btnBeRoozResany
        '
        Me.btnBeRoozResany.Location = New System.Drawing.Point(269, 235)
        Me.btnBeRoozResany.Name = "btnBeRoozResany"
        Me.btnBeRoozResany.Size = New System.Drawing.Size(75, 23)
        Me.btnBeRoozResany.TabIndex = 9
        Me.btnBeRoozResany.Text = "بروزرسانی"
        Me.btnBeRoozResany.UseVisualStyleBackColor = True
        '
        'llblSite
        '
        Me.llblSite.AutoSize = True
        Me.llblSite.BackColor = System.Drawing.Color.Transparent
        Me.llblSite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.llblSite.Location = New System.Drawing.Point(3, 256)
        Me.llblSite.Name = "llblSite"
        Me.llblSite.Size = New System.Drawing.Size(102, 13)
        Me.llblSite.TabIndex = 11
        Me.llblSite.TabStop = True
        Me.llblSite.Text = "http://www.vendor-site.example"
        '
        'llblMail
        '
        Me.llblMail.AutoSize = True
        Me.llblMail.BackColor = System.Drawing.Color.Transparent
        Me.llblMail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.llblMail.Location = New System.Drawing.Point(3, 240)
        Me.llblMail.Name = "llblMail"
        Me.llblMail.Size = New System.Drawing.Size(109, 13)
        Me.llblMail.TabIndex = 10
        Me.llblMail.TabStop = True
        Me.llblMail.Text = "support@vendor-site.example"
        '
        'Darbareh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.llblSite)
        Me.Controls.Add(Me.llblMail)
        Me.Controls.Add(Me.btnBeRoozResany)
        Me.Controls.Add(Me.PanelManba)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "Darbareh"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 288)
        Me.PanelManba.ResumeLayout(False)
        Me.PanelManba.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrAnimate As System.Windows.Forms.Timer
    Friend WithEvents PanelManba As System.Windows.Forms.Panel
    Friend WithEvents lblManba As System.Windows.Forms.Label
    Friend WithEvents btnBeRoozResany As System.Windows.Forms.Button
    Friend WithEvents llblSite As System.Windows.Forms.LinkLabel
    Friend WithEvents llblMail As System.Windows.Forms.LinkLabel

End Class
