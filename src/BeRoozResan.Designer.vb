<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BeRoozResan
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
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("داستان کوتاه", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("آزمون های روانشناسی", System.Windows.Forms.HorizontalAlignment.Left)
        Me.lstUpdate = New System.Windows.Forms.ListView()
        Me.ColumnHeaderNam = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderHajm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PanelDownload = New System.Windows.Forms.Panel()
        Me.btnLaghv = New System.Windows.Forms.Button()
        Me.btnDaryaft = New System.Windows.Forms.Button()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.lblEtlaatFileDaryafty = New System.Windows.Forms.Label()
        Me.tmrDaryfat = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PanelDownload.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstUpdate
        '
        Me.lstUpdate.CheckBoxes = True
        Me.lstUpdate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderNam, Me.ColumnHeaderHajm})
        Me.lstUpdate.FullRowSelect = True
        ListViewGroup2.Header = "داستان کوتاه"
        ListViewGroup2.Name = "lstGoroohKetab"
        ListViewGroup2.Tag = "Ketab"
        ListViewGroup3.Header = "آزمون های روانشناسی"
        ListViewGroup3.Name = "lstGoroohAzmoon"
        ListViewGroup3.Tag = "Azmoon"
        Me.lstUpdate.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup2, ListViewGroup3})
        Me.lstUpdate.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstUpdate.Location = New System.Drawing.Point(253, 3)
        Me.lstUpdate.Name = "lstUpdate"
        Me.lstUpdate.RightToLeftLayout = True
        Me.lstUpdate.Size = New System.Drawing.Size(240, 282)
        Me.lstUpdate.TabIndex = 1
        Me.lstUpdate.UseCompatibleStateImageBehavior = False
        Me.lstUpdate.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderNam
        '
        Me.ColumnHeaderNam.Text = "نام"
        Me.ColumnHeaderNam.Width = 135
        '
        'ColumnHeaderHajm
        '
        Me.ColumnHeaderHajm.Text = "حجم (کیلوبایت)"
        Me.ColumnHeaderHajm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeaderHajm.Width = 82
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'PanelDownload
        '
        Me.PanelDownload.Controls.Add(Me.btnLaghv)
        Me.PanelDownload.Controls.Add(Me.btnDaryaft)
        Me.PanelDownload.Controls.Add(Me.ProgressBar2)
        Me.PanelDownload.Controls.Add(Me.lblEtlaatFileDaryafty)
        Me.PanelDownload.Location = New System.Drawing.Point(3, 3)
        Me.PanelDownload.Name = "PanelDownload"
        Me.PanelDownload.Size = New System.Drawing.Size(244, 73)
        Me.PanelDownload.TabIndex = 7
        '
        'btnLaghv
        '
        Me.btnLaghv.Enabled = False
        Me.btnLaghv.Location = New System.Drawing.Point(6, 43)
        Me.btnLaghv.Name = "btnLaghv"
        Me.btnLaghv.Size = New System.Drawing.Size(151, 23)
        Me.btnLaghv.TabIndex = 14
        Me.btnLaghv.Text = "لغو دریافت های بعدی"
        Me.btnLaghv.UseVisualStyleBackColor = True
        '
        'btnDaryaft
        '
        Me.btnDaryaft.Location = New System.Drawing.Point(163, 43)
        Me.btnDaryaft.Name = "btnDaryaft"
        Me.btnDaryaft.Size = New System.Drawing.Size(75, 23)
        Me.btnDaryaft.TabIndex = 9
        Me.btnDaryaft.Text = "دریافت"
        Me.btnDaryaft.UseVisualStyleBackColor = True
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(6, 27)
        Me.ProgressBar2.Maximum = 33889
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(232, 10)
        Me.ProgressBar2.TabIndex = 2
        Me.ProgressBar2.Visible = False
        '
        'lblEtlaatFileDaryafty
        '
        Me.lblEtlaatFileDaryafty.Location = New System.Drawing.Point(6, 3)
        Me.lblEtlaatFileDaryafty.Name = "lblEtlaatFileDaryafty"
        Me.lblEtlaatFileDaryafty.Size = New System.Drawing.Size(235, 22)
        Me.lblEtlaatFileDaryafty.TabIndex = 1
        Me.lblEtlaatFileDaryafty.Text = "بروزرسانی های مورد نظر را انتخاب کنید ."
        '
        'tmrDaryfat
        '
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 83)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(244, 202)
        Me.WebBrowser1.TabIndex = 8
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'BeRoozResan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.PanelDownload)
        Me.Controls.Add(Me.lstUpdate)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Name = "BeRoozResan"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(496, 288)
        Me.PanelDownload.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstUpdate As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderNam As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderHajm As System.Windows.Forms.ColumnHeader
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelDownload As System.Windows.Forms.Panel
    Friend WithEvents btnDaryaft As System.Windows.Forms.Button
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblEtlaatFileDaryafty As System.Windows.Forms.Label
    Friend WithEvents tmrDaryfat As System.Windows.Forms.Timer
    Friend WithEvents btnLaghv As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
