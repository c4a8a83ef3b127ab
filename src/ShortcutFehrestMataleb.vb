''' <summary>
''' Shows a row of up to four clickable tabs, exposes each tab's image, text and font as properties,
''' and raises ClickTab1 to ClickTab4 when a tab is clicked. The selected tab is stored as a string,
''' "Tab1" to "Tab4", in the Tag of the control's own BackgroundImage. The click handlers and
''' EntekhabTab write that marker, and the mouse handlers read it so that hover images never replace
''' the selected tab's image. Each tab switches among three resource images: default, hover and
''' clicked. TedadTabha decides how many tabs are shown, counting from Tab1, both when it is set and
''' when the control loads.
''' </summary>
Public Class ShortcutFehrestMataleb

    ''' <summary>
    ''' These events carry no arguments, so a subscriber knows which tab was clicked only by which
    ''' event fired. Each one is raised last in its click handler, after the images are updated and
    ''' the sound has started.
    ''' </summary>
    Public Event ClickTab1()
    Public Event ClickTab2()
    Public Event ClickTab3()
    Public Event ClickTab4()

    ''' <summary>
    ''' Backing field for SedaPakhshSahvad, default True; PakhshSeda plays only when this flag is
    ''' on.
    ''' </summary>
    Private PakhshSedaValue As Boolean = True
    Public Property SedaPakhshSahvad As Boolean
        Get
            Return PakhshSedaValue
        End Get
        Set(ByVal value As Boolean)
            PakhshSedaValue = value
        End Set
    End Property

    ''' <summary>
    ''' Backing field for TedadTabha, default 4. The Load handler reads it, so a value set before
    ''' loading decides which tabs first appear.
    ''' </summary>
    Private TedadTabhaValue As Integer = 4
    Public Property TedadTabha As Integer
        Get
            Return TedadTabhaValue
        End Get
        Set(ByVal value As Integer)
            TedadTabhaValue = value
            ' The setter stores any integer, but AmadehSaziTabha acts only on 1 to 4. A value such
            ' as 0 or 5 is kept in the field while tab visibility stays as it was.
            AmadehSaziTabha(TedadTabhaValue)
        End Set
    End Property


    ''' <summary>
    ''' This Image is separate from the tab's BackgroundImage, which the selection and hover
    ''' handlers swap. Setting it does not disturb those state images.
    ''' </summary>
    Public Property ImageTab1 As Image
        Get
            Return Tab1.Image
        End Get
        Set(ByVal value As Image)
            Tab1.Image = value
        End Set
    End Property

    Public Property ImageTab2 As Image
        Get
            Return Tab2.Image
        End Get
        Set(ByVal value As Image)
            Tab2.Image = value
        End Set
    End Property


    Public Property ImageTab3 As Image
        Get
            Return Tab3.Image
        End Get
        Set(ByVal value As Image)
            Tab3.Image = value
        End Set
    End Property


    Public Property ImageTab4 As Image
        Get
            Return Tab4.Image
        End Get
        Set(ByVal value As Image)
            Tab4.Image = value
        End Set
    End Property


    ''' <summary>
    ''' The getter reads only Tab1, so it reports Tab1's colour even if another tab's ForeColor was
    ''' changed directly. The setter applies the colour to all four tabs and then invalidates the
    ''' control so it repaints.
    ''' </summary>
    Public Property RangNevshtehTabha As System.Drawing.Color
        Get
            Return Tab1.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Tab1.ForeColor = value
            Tab2.ForeColor = value
            Tab3.ForeColor = value
            Tab4.ForeColor = value
            Me.Invalidate()
        End Set
    End Property


    Public Property TextTab1 As String
        Get
            Return Tab1.Text
        End Get
        Set(ByVal value As String)
            Tab1.Text = value
        End Set
    End Property

    Public Property TextTab2 As String
        Get
            Return Tab2.Text
        End Get
        Set(ByVal value As String)
            Tab2.Text = value
        End Set
    End Property

    Public Property TextTab3 As String
        Get
            Return Tab3.Text
        End Get
        Set(ByVal value As String)
            Tab3.Text = value
        End Set
    End Property

    Public Property TextTab4 As String
        Get
            Return Tab4.Text
        End Get
        Set(ByVal value As String)
            Tab4.Text = value
        End Set
    End Property

    Public Property FontTab1 As System.Drawing.Font
        Get
            Return Tab1.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab1.Font = value

        End Set
    End Property

    Public Property FontTab2 As System.Drawing.Font
        Get
            Return Tab2.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab2.Font = value
        End Set
    End Property

    Public Property FontTab3 As System.Drawing.Font
        Get
            Return Tab3.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab3.Font = value
        End Set
    End Property


    Public Property FontTab4 As System.Drawing.Font
        Get
            Return Tab4.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab4.Font = value
        End Set
    End Property

    ''' <summary>
    ''' Selects a tab from code. It sets the marker and the clicked and default images exactly as a
    ''' click does, but it plays no sound and raises no event. Any number outside 1 to 4 matches no
    ''' case and changes nothing. Visibility is not checked, so EntekhabTab(4) with TedadTabha at 2
    ''' marks a hidden tab as selected.
    ''' </summary>
    Public Sub EntekhabTab(ByVal ShomarehTab As Integer)

        Select Case ShomarehTab

            Case 1
                ' The marker must be set along with the images; otherwise the next mouse move over
                ' this tab would replace its clicked image with the hover one.
                BackgroundImage.Tag = "Tab1"
                Tab1.BackgroundImage = My.Resources.btnShortcutMatalebClick
                Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz

            Case 2
                BackgroundImage.Tag = "Tab2"
                Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab2.BackgroundImage = My.Resources.btnShortcutMatalebClick
                Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz

            Case 3
                BackgroundImage.Tag = "Tab3"
                Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab3.BackgroundImage = My.Resources.btnShortcutMatalebClick
                Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz

            Case 4
                BackgroundImage.Tag = "Tab4"
                Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
                Tab4.BackgroundImage = My.Resources.btnShortcutMatalebClick

        End Select
    End Sub

    ''' <summary>
    ''' Plays only when SedaPakhshSahvad and the shared MotghayrhayEshteraky.PakhshESeda flag are
    ''' both on. The file path is MahlNasbBarnameh plus "\Sounds\mouse.wav". Background mode
    ''' returns at once, so the click event is not delayed by the sound.
    ''' </summary>
    Private Sub PakhshSeda()
        If PakhshSedaValue AndAlso MotghayrhayEshteraky.PakhshESeda Then
            My.Computer.Audio.Play(MotghayrhayEshteraky.MahlNasbBarnameh & "\Sounds\mouse.wav", AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' Restores the default image when the pointer leaves, unless this tab is the selected one.
    ''' Before any tab is selected the Tag is Nothing, which compares unequal to "Tab1", so every
    ''' tab gets hover and leave images.
    ''' </summary>
    Private Sub Tab1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1.MouseLeave
        If Not BackgroundImage.Tag = "Tab1" Then
            Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        End If
    End Sub

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer moves over the tab, so the hover image is
    ''' reassigned each time. The check keeps the selected tab on its clicked image.
    ''' </summary>
    Private Sub Tab1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab1.MouseMove
        If Not BackgroundImage.Tag = "Tab1" Then
            Tab1.BackgroundImage = My.Resources.btnShortcutMatalebMouseMove
        End If
    End Sub

    Private Sub Tab2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab2.MouseLeave
        If Not BackgroundImage.Tag = "Tab2" Then
            Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        End If
    End Sub

    Private Sub Tab2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab2.MouseMove
        If Not BackgroundImage.Tag = "Tab2" Then
            Tab2.BackgroundImage = My.Resources.btnShortcutMatalebMouseMove
        End If
    End Sub

    Private Sub Tab3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab3.MouseLeave
        If Not BackgroundImage.Tag = "Tab3" Then
            Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        End If
    End Sub

    Private Sub Tab3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab3.MouseMove
        If Not BackgroundImage.Tag = "Tab3" Then
            Tab3.BackgroundImage = My.Resources.btnShortcutMatalebMouseMove
        End If
    End Sub

    Private Sub Tab4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab4.MouseLeave
        If Not BackgroundImage.Tag = "Tab4" Then
            Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        End If
    End Sub

    Private Sub Tab4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab4.MouseMove
        If Not BackgroundImage.Tag = "Tab4" Then
            Tab4.BackgroundImage = My.Resources.btnShortcutMatalebMouseMove
        End If
    End Sub


    ''' <summary>
    ''' The marker and the images are updated first, so later MouseMove and MouseLeave events on
    ''' this tab leave its clicked image alone. The sound comes next, and the event comes last, so
    ''' subscribers see the new selection already in place.
    ''' </summary>
    Private Sub Tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1.Click
        BackgroundImage.Tag = "Tab1"
        Tab1.BackgroundImage = My.Resources.btnShortcutMatalebClick
        Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        PakhshSeda()
        RaiseEvent ClickTab1()
    End Sub

    ''' <summary>
    ''' Runs the same steps as Tab1_Click, with Tab2 as the selected tab.
    ''' </summary>
    Private Sub Tab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab2.Click
        BackgroundImage.Tag = "Tab2"
        Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab2.BackgroundImage = My.Resources.btnShortcutMatalebClick
        Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        PakhshSeda()
        RaiseEvent ClickTab2()
    End Sub

    ''' <summary>
    ''' Runs the same steps as Tab1_Click, with Tab3 as the selected tab.
    ''' </summary>
    Private Sub Tab3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab3.Click
        BackgroundImage.Tag = "Tab3"
        Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab3.BackgroundImage = My.Resources.btnShortcutMatalebClick
        Tab4.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        PakhshSeda()
        RaiseEvent ClickTab3()
    End Sub

    ''' <summary>
    ''' Runs the same steps as Tab1_Click, with Tab4 as the selected tab.
    ''' </summary>
    Private Sub Tab4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab4.Click
        BackgroundImage.Tag = "Tab4"
        Tab1.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab2.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab3.BackgroundImage = My.Resources.btnShortcutMatalebPishfarz
        Tab4.BackgroundImage = My.Resources.btnShortcutMatalebClick
        PakhshSeda()
        RaiseEvent ClickTab4()
    End Sub

    ''' <summary>
    ''' Load only turns tabs on and never hides any, so tabs beyond the count keep whatever Visible
    ''' value they already had. For example, with a count of 2, Tab1 and Tab2 are shown and Tab3 and
    ''' Tab4 are left unchanged. A count outside 1 to 4 changes nothing.
    ''' </summary>
    Private Sub ShortcutFehrestMataleb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Select Case TedadTabhaValue

            Case 1
                Tab1.Visible = True

            Case 2
                Tab1.Visible = True
                Tab2.Visible = True

            Case 3
                Tab1.Visible = True
                Tab2.Visible = True
                Tab3.Visible = True

            Case 4
                Tab1.Visible = True
                Tab2.Visible = True
                Tab3.Visible = True
                Tab4.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Sets all four Visible flags, so exactly the first N tabs show: 3 makes Tab1 to Tab3 visible
    ''' and hides Tab4. It is public and can be called directly, but it does not update
    ''' TedadTabhaValue. A later Load therefore still works from the stored count.
    ''' </summary>
    Public Sub AmadehSaziTabha(ByVal TedadTabhayMordNazar As Integer)

        Select Case TedadTabhayMordNazar

            Case 1
                Tab1.Visible = True
                Tab2.Visible = False
                Tab3.Visible = False
                Tab4.Visible = False

            Case 2
                Tab1.Visible = True
                Tab2.Visible = True
                Tab3.Visible = False
                Tab4.Visible = False

            Case 3
                Tab1.Visible = True
                Tab2.Visible = True
                Tab3.Visible = True
                Tab4.Visible = False

            Case 4
                Tab1.Visible = True
                Tab2.Visible = True
                Tab3.Visible = True
                Tab4.Visible = True

        End Select

    End Sub

End Class
