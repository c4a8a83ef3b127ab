''' <summary>
''' Month calendar of the Persian year. It starts at today's date; a day is picked by clicking it,
''' and the arrows step one month back or forward.
''' </summary>
Public Class TaghvimMahaneh

    ''' <summary>
    ''' Raised when a day is picked and when the shown month changes.
    ''' </summary>
    Event TaghirTarikh(ByVal sender As Object, ByVal e As System.EventArgs)

    Dim Taghvim As New System.Globalization.PersianCalendar()
    Dim SalEntekhabyValue As Integer = Taghvim.GetYear(Now)
    Dim MahEntekhabyValue As Integer = Taghvim.GetMonth(Now)
    Dim RoozEntekhabyValue As Integer = Taghvim.GetDayOfMonth(Now)
    ''' <summary>
    ''' Six weeks of seven cells, row by row from Saturday; each cell's Tag holds its day.
    ''' </summary>
    Dim lblRooz(41) As Label

    ' Read-only, so the designer does not write a fixed date into the parent.
    Public ReadOnly Property SalEntekhaby() As Integer
        Get
            Return SalEntekhabyValue
        End Get
    End Property

    Public ReadOnly Property MahEntekhaby() As Integer
        Get
            Return MahEntekhabyValue
        End Get
    End Property

    Public ReadOnly Property RoozEntekhaby() As Integer
        Get
            Return RoozEntekhabyValue
        End Get
    End Property

    ''' <summary>
    ''' The cells are made and placed once, here, before the parent scales its children
    ''' (AutoScaleMode is Inherit), so they scale together with the arrows and the month name.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SakhtanKhanehha()
        NamayeshMah()
    End Sub

    ''' <summary>
    ''' Columns are 22 pixels wide from the right: Saturday at x 135, Friday at x 3.
    ''' </summary>
    Private Sub SakhtanKhanehha()
        For I As Integer = 0 To 6
            Dim lbl As New Label()
            lbl.BackColor = Color.Transparent
            ' First letter of the weekday name, e.g. "ش" for Saturday.
            lbl.Text = DateConvertor.NamRoozHafteh(I).Substring(0, 1)
            lbl.TextAlign = ContentAlignment.MiddleCenter
            lbl.Location = New Point(135 - 22 * I, 20)
            lbl.Size = New Size(22, 15)
            Me.Controls.Add(lbl)
        Next
        ' Rows of 17 pixels from y 36.
        For I As Integer = 0 To 41
            lblRooz(I) = New Label()
            lblRooz(I).BackColor = Color.Transparent
            lblRooz(I).Cursor = Cursors.Hand
            lblRooz(I).TextAlign = ContentAlignment.MiddleCenter
            lblRooz(I).Location = New Point(135 - 22 * (I Mod 7), 36 + 17 * (I \ 7))
            lblRooz(I).Size = New Size(22, 17)
            AddHandler lblRooz(I).Click, AddressOf lblRooz_Click
            Me.Controls.Add(lblRooz(I))
        Next
    End Sub

    ''' <summary>
    ''' Writes the month's days into the cells from the 1st's weekday on, and marks the picked day.
    ''' </summary>
    Private Sub NamayeshMah()
        lblNamMah.Text = DateConvertor.NamMahShamsi(MahEntekhabyValue - 1) & " " & SalEntekhabyValue
        Dim TedadRooz As Integer = Taghvim.GetDaysInMonth(SalEntekhabyValue, MahEntekhabyValue)
        ' Column of the 1st: Sunday = 0 in .NET becomes 1, Saturday = 6 becomes 0.
        Dim Sotoon As Integer = (Taghvim.GetDayOfWeek(Taghvim.ToDateTime(SalEntekhabyValue, MahEntekhabyValue, 1, 0, 0, 0, 0)) + 1) Mod 7
        For I As Integer = 0 To 41
            Dim Rooz As Integer = I - Sotoon + 1
            lblRooz(I).Visible = (Rooz >= 1 And Rooz <= TedadRooz)
            lblRooz(I).Text = Rooz
            lblRooz(I).Tag = Rooz
            If Rooz = RoozEntekhabyValue Then
                lblRooz(I).BackColor = Color.FromArgb(7, 150, 246)
                lblRooz(I).ForeColor = Color.White
            Else
                lblRooz(I).BackColor = Color.Transparent
                lblRooz(I).ForeColor = Color.Black
            End If
        Next
    End Sub

    ''' <summary>
    ''' Picks day Rooz of the shown month and raises TaghirTarikh. A day outside the month is ignored.
    ''' </summary>
    Public Sub EntekhabRooz(ByVal Rooz As Integer)
        If Rooz < 1 Or Rooz > Taghvim.GetDaysInMonth(SalEntekhabyValue, MahEntekhabyValue) Then
            Exit Sub
        End If
        RoozEntekhabyValue = Rooz
        NamayeshMah()
        RaiseEvent TaghirTarikh(Me, New EventArgs)
    End Sub

    ''' <summary>
    ''' Next month; after esfand comes farvardin of the next year.
    ''' </summary>
    Public Sub MahBaad()
        If MahEntekhabyValue = 12 Then
            MahEntekhabyValue = 1
            SalEntekhabyValue += 1
        Else
            MahEntekhabyValue += 1
        End If
        TaghirMah()
    End Sub

    ''' <summary>
    ''' Previous month; before farvardin comes esfand of the year before.
    ''' </summary>
    Public Sub MahGhabl()
        If MahEntekhabyValue = 1 Then
            MahEntekhabyValue = 12
            SalEntekhabyValue -= 1
        Else
            MahEntekhabyValue -= 1
        End If
        TaghirMah()
    End Sub

    ''' <summary>
    ''' The picked day is kept, or becomes the last day where the new month is shorter.
    ''' </summary>
    Private Sub TaghirMah()
        Dim TedadRooz As Integer = Taghvim.GetDaysInMonth(SalEntekhabyValue, MahEntekhabyValue)
        If RoozEntekhabyValue > TedadRooz Then
            RoozEntekhabyValue = TedadRooz
        End If
        NamayeshMah()
        RaiseEvent TaghirTarikh(Me, New EventArgs)
    End Sub

    Private Sub lblRooz_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        EntekhabRooz(sender.Tag)
    End Sub

    ' With RightToLeft on, the left arrow moves forward in time.
    Private Sub lblMahBaad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMahBaad.Click
        MahBaad()
    End Sub

    Private Sub lblMahGhabl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMahGhabl.Click
        MahGhabl()
    End Sub

End Class
