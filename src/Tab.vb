''' <summary>
''' A user control with up to four tab buttons, Tab1 to Tab4. Only the first TedadTabha buttons are
''' shown at load. The selected tab's name is kept as a string in the Tag of the control's own
''' BackgroundImage, so that image must be set before any tab is clicked or hovered. The hover
''' handlers read that Tag to leave the selected button alone. A click, whether from the user or
''' from EntekhaTabShomareh, gives the selected button the clicked image and every other button the
''' normal image, plays a sound unless it is suppressed, and then raises the matching ClickTabN
''' event.
''' </summary>
Public Class Tab

    Event ClickTab1()
    Event ClickTab2()
    Event ClickTab3()
    Event ClickTab4()

    ''' <summary>
    ''' One-shot flag that silences the next click. EntekhaTabShomareh sets it, and each click
    ''' handler checks it and then clears it.
    ''' </summary>
    Dim SedaRaPakhshNakon As Boolean = False
    ''' <summary>
    ''' Backs SedaPakhshSahvad. PakhshSeda reads it together with the separate PakhshESeda setting.
    ''' </summary>
    Dim PakhshSedaValue As Boolean = True
    ''' <summary>
    ''' Read only in Tab_Load, so changing TedadTabha after the control has loaded does not change
    ''' which buttons are visible. A value outside 1 to 4 matches no case in Tab_Load and leaves
    ''' visibility as it was.
    ''' </summary>
    Dim TedadTabhaValue As Integer = 4

    Property SedaPakhshSahvad() As Boolean
        Get
            Return PakhshSedaValue
        End Get
        Set(ByVal value As Boolean)
            PakhshSedaValue = value
        End Set
    End Property

    Property TedadTabha() As Integer
        Get
            Return TedadTabhaValue
        End Get
        Set(ByVal value As Integer)
            TedadTabhaValue = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns Tab1's color only, and the setter writes the same color to all four
    ''' buttons. The getter therefore matches every tab only when the color was set through this
    ''' property.
    ''' </summary>
    Property RangNevshtehTabha() As Color
        Get
            Return Tab1.ForeColor
        End Get
        Set(ByVal value As Color)
            Tab1.ForeColor = value
            Tab2.ForeColor = value
            Tab3.ForeColor = value
            Tab4.ForeColor = value
            MyBase.Invalidate()
        End Set
    End Property

    Property TextTab1() As String
        Get
            Return Tab1.Text
        End Get
        Set(ByVal value As String)
            Tab1.Text = value
        End Set
    End Property

    Property TextTab2() As String
        Get
            Return Tab2.Text
        End Get
        Set(ByVal value As String)
            Tab2.Text = value
        End Set
    End Property

    Property TextTab3() As String
        Get
            Return Tab3.Text
        End Get
        Set(ByVal value As String)
            Tab3.Text = value
        End Set
    End Property

    Property TextTab4() As String
        Get
            Return Tab4.Text
        End Get
        Set(ByVal value As String)
            Tab4.Text = value
        End Set
    End Property

    Property FontTab1() As System.Drawing.Font
        Get
            Return Tab1.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab1.Font = value
        End Set
    End Property

    Property FontTab2() As System.Drawing.Font
        Get
            Return Tab2.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab2.Font = value
        End Set
    End Property

    Property FontTab3() As System.Drawing.Font
        Get
            Return Tab3.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab3.Font = value
        End Set
    End Property

    Property FontTab4() As System.Drawing.Font
        Get
            Return Tab4.Font
        End Get
        Set(ByVal value As System.Drawing.Font)
            Tab4.Font = value
        End Set
    End Property

    ''' <summary>
    ''' Plays in the background, so the click does not wait for the sound to finish. Both this
    ''' control's SedaPakhshSahvad and the sound setting must be on.
    ''' </summary>
    Private Sub PakhshSeda()
        If PakhshSedaValue AndAlso PakhshESeda = True Then My.Computer.Audio.Play(MahlNasbBarnameh & "\Sounds\mouse.wav", AudioPlayMode.Background)
    End Sub

    ''' <summary>
    ''' Selects a tab from code by calling its click handler directly, so the highlight and the
    ''' ClickTabN event happen just as for a user click, minus the sound. For example,
    ''' EntekhaTabShomareh(3) sets the flag, Tab3_Click stores "Tab3" in the Tag, skips PakhshSeda,
    ''' clears the flag and raises ClickTab3. A number outside 1 to 4 calls nothing and leaves the
    ''' flag set, so the next real click is also silent.
    ''' </summary>
    Sub EntekhaTabShomareh(ByVal Shomareh As Integer)
        SedaRaPakhshNakon = True
        Select Case Shomareh
            Case 1
                Tab1_Click(Me, New EventArgs)
            Case 2
                Tab2_Click(Me, New EventArgs)
            Case 3
                Tab3_Click(Me, New EventArgs)
            Case 4
                Tab4_Click(Me, New EventArgs)
        End Select
    End Sub

    Private Sub Tab_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each case turns on the first N buttons. Buttons above N are not touched here and keep
        ' the visibility they already have.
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

    Private Sub Tab1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab1.MouseLeave
        ' MouseLeave restores the normal image and MouseMove shows the hover image, but neither
        ' runs for the selected tab, which keeps its clicked image. The same pattern repeats for
        ' Tab2 to Tab4.
        If Not BackgroundImage.Tag = "Tab1" Then Tab1.BackgroundImage = My.Resources.BackTabButtonZamineh
    End Sub

    Private Sub Tab1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab1.MouseMove
        If Not BackgroundImage.Tag = "Tab1" Then Tab1.BackgroundImage = My.Resources.BackTabButtonMoseMove
    End Sub

    Private Sub Tab2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab2.MouseLeave
        If Not BackgroundImage.Tag = "Tab2" Then Tab2.BackgroundImage = My.Resources.BackTabButtonZamineh
    End Sub

    Private Sub Tab2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab2.MouseMove
        If Not BackgroundImage.Tag = "Tab2" Then Tab2.BackgroundImage = My.Resources.BackTabButtonMoseMove
    End Sub

    Private Sub Tab3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab3.MouseLeave
        If Not BackgroundImage.Tag = "Tab3" Then Tab3.BackgroundImage = My.Resources.BackTabButtonZamineh
    End Sub

    Private Sub Tab3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab3.MouseMove
        If Not BackgroundImage.Tag = "Tab3" Then Tab3.BackgroundImage = My.Resources.BackTabButtonMoseMove
    End Sub

    Private Sub Tab4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab4.MouseLeave
        If Not BackgroundImage.Tag = "Tab4" Then Tab4.BackgroundImage = My.Resources.BackTabButtonZamineh
    End Sub

    Private Sub Tab4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab4.MouseMove
        If Not BackgroundImage.Tag = "Tab4" Then Tab4.BackgroundImage = My.Resources.BackTabButtonMoseMove
    End Sub

    Private Sub Tab1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab1.Click
        ' The Tag is written first so that later hover events see this tab as selected and do not
        ' overwrite its clicked image.
        Me.BackgroundImage.Tag = "Tab1"
        ' Every button is reassigned, so the previously selected button loses its clicked image
        ' without the code needing to know which one it was.
        Tab1.BackgroundImage = My.Resources.BackTabButtonClick
        Tab2.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab3.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab4.BackgroundImage = My.Resources.BackTabButtonZamineh
        ' Sound plays only when the click did not come through EntekhaTabShomareh. Clearing the
        ' flag straight after makes the suppression last for exactly one click.
        If SedaRaPakhshNakon = False Then Call PakhshSeda()
        SedaRaPakhshNakon = False
        ' The event is raised last, so handlers of ClickTab1 already see Tab1 highlighted and
        ' stored in the Tag.
        RaiseEvent ClickTab1()
    End Sub

    Private Sub Tab2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab2.Click
        Me.BackgroundImage.Tag = "Tab2"
        Tab1.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab2.BackgroundImage = My.Resources.BackTabButtonClick
        Tab3.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab4.BackgroundImage = My.Resources.BackTabButtonZamineh
        If SedaRaPakhshNakon = False Then Call PakhshSeda()
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab2()
    End Sub

    Private Sub Tab3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab3.Click
        Me.BackgroundImage.Tag = "Tab3"
        Tab1.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab2.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab3.BackgroundImage = My.Resources.BackTabButtonClick
        Tab4.BackgroundImage = My.Resources.BackTabButtonZamineh
        If SedaRaPakhshNakon = False Then Call PakhshSeda()
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab3()
    End Sub

    Private Sub Tab4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab4.Click
        Me.BackgroundImage.Tag = "Tab4"
        Tab1.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab2.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab3.BackgroundImage = My.Resources.BackTabButtonZamineh
        Tab4.BackgroundImage = My.Resources.BackTabButtonClick
        If SedaRaPakhshNakon = False Then Call PakhshSeda()
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab4()
    End Sub

End Class
