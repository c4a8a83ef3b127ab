Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntekhabKetab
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
    Private components As IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup8 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("سه ستاره", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup9 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("دو ستاره", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup10 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("تک ستاره", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntekhabKetab))
        Me.lstKetab = New System.Windows.Forms.ListBox()
        Me.txtJostejoo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstVGhafaseh = New System.Windows.Forms.ListView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblNamKetab = New System.Windows.Forms.Label()
        Me.lblGerdAvarandeh = New System.Windows.Forms.Label()
        Me.lblBarchasb = New System.Windows.Forms.Label()
        Me.llblManba = New System.Windows.Forms.LinkLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTedadKetab = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstKetab
        '
        Me.lstKetab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstKetab.ColumnWidth = 266
        Me.lstKetab.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstKetab.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lstKetab.FormattingEnabled = True
        Me.lstKetab.ItemHeight = 30
        Me.lstKetab.Location = New System.Drawing.Point(228, 22)
        Me.lstKetab.MultiColumn = True
        Me.lstKetab.Name = "lstKetab"
        Me.lstKetab.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lstKetab.ScrollAlwaysVisible = True
        Me.lstKetab.Size = New System.Drawing.Size(266, 180)
        Me.lstKetab.TabIndex = 6
        '
        'txtJostejoo
        '
        Me.txtJostejoo.ForeColor = System.Drawing.Color.LightGray
        Me.txtJostejoo.Location = New System.Drawing.Point(228, 0)
        Me.txtJostejoo.Name = "txtJostejoo"
        Me.txtJostejoo.Size = New System.Drawing.Size(267, 21)
        Me.txtJostejoo.TabIndex = 7
        Me.txtJostejoo.Text = "جستجو"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(443, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "نام کتاب :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(439, 221)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "گردآورنده :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(460, 237)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "منبع :"
        '
        'lstVGhafaseh
        '
        Me.lstVGhafaseh.BorderStyle = System.Windows.Forms.BorderStyle.None
        ListViewGroup8.Header = "سه ستاره"
        ListViewGroup8.Name = "ListViewGroup3Setareh"
        ListViewGroup9.Header = "دو ستاره"
        ListViewGroup9.Name = "ListViewGroup2Setareh"
        ListViewGroup10.Header = "تک ستاره"
        ListViewGroup10.Name = "ListViewGroup1Setareh"
        Me.lstVGhafaseh.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup8, ListViewGroup9, ListViewGroup10})
        Me.lstVGhafaseh.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstVGhafaseh.Location = New System.Drawing.Point(0, 22)
        Me.lstVGhafaseh.MultiSelect = False
        Me.lstVGhafaseh.Name = "lstVGhafaseh"
        Me.lstVGhafaseh.RightToLeftLayout = True
        Me.lstVGhafaseh.Size = New System.Drawing.Size(226, 180)
        Me.lstVGhafaseh.TabIndex = 12
        Me.lstVGhafaseh.UseCompatibleStateImageBehavior = False
        Me.lstVGhafaseh.View = System.Windows.Forms.View.SmallIcon
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(37, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "قفسه کتاب های مورد علاقه"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(178, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "برچسب :"
        '
        'lblNamKetab
        '
        Me.lblNamKetab.BackColor = System.Drawing.Color.White
        Me.lblNamKetab.Location = New System.Drawing.Point(233, 205)
        Me.lblNamKetab.Name = "lblNamKetab"
        Me.lblNamKetab.Size = New System.Drawing.Size(206, 16)
        Me.lblNamKetab.TabIndex = 15
        Me.lblNamKetab.Text = "Label6"
        '
        'lblGerdAvarandeh
        '
        Me.lblGerdAvarandeh.BackColor = System.Drawing.Color.White
        Me.lblGerdAvarandeh.Location = New System.Drawing.Point(233, 221)
        Me.lblGerdAvarandeh.Name = "lblGerdAvarandeh"
        Me.lblGerdAvarandeh.Size = New System.Drawing.Size(201, 17)
        Me.lblGerdAvarandeh.TabIndex = 16
        Me.lblGerdAvarandeh.Text = "Label6"
        '
        'lblBarchasb
        '
        Me.lblBarchasb.BackColor = System.Drawing.Color.White
        Me.lblBarchasb.Location = New System.Drawing.Point(3, 205)
        Me.lblBarchasb.Name = "lblBarchasb"
        Me.lblBarchasb.Size = New System.Drawing.Size(170, 45)
        Me.lblBarchasb.TabIndex = 18
        Me.lblBarchasb.Text = "Label6"
        '
        'llblManba
        '
        Me.llblManba.BackColor = System.Drawing.Color.White
        Me.llblManba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.llblManba.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llblManba.Location = New System.Drawing.Point(233, 238)
        Me.llblManba.Name = "llblManba"
        Me.llblManba.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.llblManba.Size = New System.Drawing.Size(221, 15)
        Me.llblManba.TabIndex = 19
        Me.llblManba.TabStop = True
        Me.llblManba.Text = "LinkLabel1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(184, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.picGoshehJostejoo
        Me.PictureBox1.Location = New System.Drawing.Point(232, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'lblTedadKetab
        '
        Me.lblTedadKetab.BackColor = System.Drawing.Color.White
        Me.lblTedadKetab.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblTedadKetab.Location = New System.Drawing.Point(251, 5)
        Me.lblTedadKetab.Name = "lblTedadKetab"
        Me.lblTedadKetab.Size = New System.Drawing.Size(26, 13)
        Me.lblTedadKetab.TabIndex = 21
        Me.lblTedadKetab.Text = "000"
        Me.lblTedadKetab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(-9, 204)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(514, 59)
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'EntekhabKetab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.lblTedadKetab)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.llblManba)
        Me.Controls.Add(Me.lblBarchasb)
        Me.Controls.Add(Me.lblGerdAvarandeh)
        Me.Controls.Add(Me.lblNamKetab)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lstVGhafaseh)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtJostejoo)
        Me.Controls.Add(Me.lstKetab)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "EntekhabKetab"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 253)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstKetab As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lstVGhafaseh As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblNamKetab As System.Windows.Forms.Label
    Friend WithEvents lblGerdAvarandeh As System.Windows.Forms.Label
    Friend WithEvents lblBarchasb As System.Windows.Forms.Label
    Friend WithEvents llblManba As System.Windows.Forms.LinkLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtJostejoo As System.Windows.Forms.TextBox
    Friend WithEvents lblTedadKetab As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
