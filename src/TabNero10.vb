''' <summary>
''' Draws a row of up to four clickable tabs whose look comes from three resource images:
''' TabNero10Pishfarz, TabNero10MoseMove and TabNero10Click. The selected tab is kept as a string in
''' the Tag of the control's own BackgroundImage. Every mouse and click handler reads or writes that
''' one Tag. A click, from the user or from EntekhaTabShomareh, marks its tab with the click image,
''' resets the other three to the default image, may play a sound through PakhshSeda and raises the
''' matching ClickTab event. Public properties pass text, font, image and colour straight to the tab
''' controls, and TedadTabha decides in Load how many tabs are shown.
''' </summary>
Public Class TabNero10

#Region "Theory Variables"

    ''' <summary>
    ''' One-shot flag that silences the next click handler; EntekhaTabShomareh sets it and every
    ''' click handler clears it after checking it.
    ''' </summary>
    Dim SedaRaPakhshNakon As Boolean = False
    ''' <summary>
    ''' Backing value of SedaPakhshSahvad; True by default, so sound depends only on PakhshESeda
    ''' until a caller turns it off.
    ''' </summary>
    Dim PakhshSedaValue As Boolean = True
    ''' <summary>
    ''' Backing value of TedadTabha, read only once in Load; 4 by default, so all four tabs are made
    ''' visible unless it is changed before the control loads.
    ''' </summary>
    Dim TedadTabhaValue As Integer = 4

#End Region

#Region "Theory Sub"


    ''' <summary>
    ''' Plays the sound asynchronously in Background mode, so the click handler does not wait for it
    ''' to finish.
    ''' </summary>
    Private Sub PakhshSeda()
        If PakhshSedaValue AndAlso PakhshESeda = True Then
            My.Computer.Audio.Play(MahlNasbBarnameh & "\Sounds\mouse.wav", AudioPlayMode.Background)
        End If
    End Sub

#End Region

#Region "Theory Events"

    ''' <summary>
    ''' Raised last in the matching click handler, after the images and sound are done, so a
    ''' listener sees the new selection already drawn.
    ''' </summary>
    Public Event ClickTab1()
    Public Event ClickTab2()
    Public Event ClickTab3()
    Public Event ClickTab4()

#End Region

#Region "Propeties"

    ''' <summary>
    ''' Stores the sound choice in PakhshSedaValue; PakhshSeda plays only when it and PakhshESeda
    ''' are both on.
    ''' </summary>
    Public Property SedaPakhshSahvad() As Boolean
        Get
            Return PakhshSedaValue
        End Get
        Set(ByVal value As Boolean)
            PakhshSedaValue = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this after Load changes nothing on screen, because only TabNero10_Load reads the
    ''' value.
    ''' </summary>
    Public Property TedadTabha() As Integer
        Get
            Return TedadTabhaValue
        End Get
        Set(ByVal value As Integer)
            TedadTabhaValue = value
        End Set
    End Property

    Public Property ImageTab1() As Image
        Get
            Return Tab1.Image
        End Get
        Set(ByVal value As Image)
            Tab1.Image = value
        End Set
    End Property

    Public Property ImageTab2() As Image
        Get
            Return Tab2.Image
        End Get
        Set(ByVal value As Image)
            Tab2.Image = value
        End Set
    End Property

    Public Property ImageTab3() As Image
        Get
            Return Tab3.Image
        End Get
        Set(ByVal value As Image)
            Tab3.Image = value
        End Set
    End Property

    Public Property ImageTab4() As Image
        Get
            Return Tab4.Image
        End Get
        Set(ByVal value As Image)
            Tab4.Image = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reports only Tab1's colour; the setter writes all four tabs, so they stay equal
    ''' as long as colours are set only through this property.
    ''' </summary>
    Public Property RangNevshtehTabha() As Color
        Get
            Return Tab1.ForeColor
        End Get
        Set(ByVal value As Color)
            Tab1.ForeColor = value
            Tab2.ForeColor = value
            Tab3.ForeColor = value
            Tab4.ForeColor = value
            ' Requests a repaint of the whole control so the new text colour shows at once.
            Me.Invalidate()
        End Set
    End Property

    Public Property TextTab1() As String
        Get
            Return Tab1.Text
        End Get
        Set(ByVal value As String)
            Tab1.Text = value
        End Set
    End Property

    Public Property TextTab2() As String
        Get
            Return Tab2.Text
        End Get
        Set(ByVal value As String)
            Tab2.Text = value
        End Set
    End Property

    Public Property TextTab3() As String
        Get
            Return Tab3.Text
        End Get
        Set(ByVal value As String)
            Tab3.Text = value
        End Set
    End Property

    Public Property TextTab4() As String
        Get
            Return Tab4.Text
        End Get
        Set(ByVal value As String)
            Tab4.Text = value
        End Set
    End Property

    Public Property FontTab1() As Font
        Get
            Return Tab1.Font
        End Get
        Set(ByVal value As Font)
            Tab1.Font = value
        End Set
    End Property

    Public Property FontTab2() As Font
        Get
            Return Tab2.Font
        End Get
        Set(ByVal value As Font)
            Tab2.Font = value
        End Set
    End Property

    Public Property FontTab3() As Font
        Get
            Return Tab3.Font
        End Get
        Set(ByVal value As Font)
            Tab3.Font = value
        End Set
    End Property

    Public Property FontTab4() As Font
        Get
            Return Tab4.Font
        End Get
        Set(ByVal value As Font)
            Tab4.Font = value
        End Set
    End Property

#End Region

#Region "Public Sub And Function"

    ''' <summary>
    ''' Selects a tab from code without the click sound. For example, 3 sets the flag, runs
    ''' Tab3_Click, which skips PakhshSeda, clears the flag and raises ClickTab3. Any number other
    ''' than 1 to 4 runs no handler, so the flag stays set and the next click plays no sound.
    ''' </summary>
    Public Sub EntekhaTabShomareh(ByVal Shomareh As Integer)
        SedaRaPakhshNakon = True
        Select Case Shomareh
            Case 1
                Call Tab1_Click(Me, New EventArgs)
            Case 2
                Call Tab2_Click(Me, New EventArgs)
            Case 3
                Call Tab3_Click(Me, New EventArgs)
            Case 4
                Call Tab4_Click(Me, New EventArgs)
        End Select
    End Sub

#End Region

#Region "Tab1 Events"

    ''' <summary>
    ''' Restores the default image when the pointer leaves, except on the selected tab, which keeps
    ''' its click image. The same pattern repeats for the other three tabs.
    ''' </summary>
    Private Sub Tab1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab1.MouseLeave
        If Not Me.BackgroundImage.Tag = "Tab1" Then
            Tab1.BackgroundImage = My.Resources.TabNero10Pishfarz
        End If
    End Sub

    ''' <summary>
    ''' Shows the hover image while the pointer moves over a tab that is not the selected one, so
    ''' hovering never hides the click image.
    ''' </summary>
    Private Sub Tab1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab1.MouseMove
        If Not Me.BackgroundImage.Tag = "Tab1" Then
            Tab1.BackgroundImage = My.Resources.TabNero10MoseMove
        End If
    End Sub

#End Region

#Region "Tab2 Events"

    Private Sub Tab2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab2.MouseLeave
        If Not Me.BackgroundImage.Tag = "Tab2" Then
            Tab2.BackgroundImage = My.Resources.TabNero10Pishfarz
        End If
    End Sub

    Private Sub Tab2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab2.MouseMove
        If Not Me.BackgroundImage.Tag = "Tab2" Then
            Tab2.BackgroundImage = My.Resources.TabNero10MoseMove
        End If
    End Sub

#End Region

#Region "Tab3 Events"

    Private Sub Tab3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab3.MouseLeave
        If Not Me.BackgroundImage.Tag = "Tab3" Then
            Tab3.BackgroundImage = My.Resources.TabNero10Pishfarz
        End If
    End Sub

    Private Sub Tab3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab3.MouseMove
        If Not Me.BackgroundImage.Tag = "Tab3" Then
            Tab3.BackgroundImage = My.Resources.TabNero10MoseMove
        End If
    End Sub

#End Region

#Region "Tab4 Events"

    Private Sub Tab4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab4.MouseLeave
        If Not Me.BackgroundImage.Tag = "Tab4" Then
            Tab4.BackgroundImage = My.Resources.TabNero10Pishfarz
        End If
    End Sub

    Private Sub Tab4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tab4.MouseMove
        If Not Me.BackgroundImage.Tag = "Tab4" Then
            Tab4.BackgroundImage = My.Resources.TabNero10MoseMove
        End If
    End Sub

#End Region

#Region "Tabs Click Events"

    ''' <summary>
    ''' Records Tab1 as selected before swapping images, so the leave and move handlers leave its
    ''' click image alone. Setting all four images resets whichever tab was selected before.
    ''' </summary>
    Private Sub Tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1.Click
        Me.BackgroundImage.Tag = "Tab1"
        Tab1.BackgroundImage = My.Resources.TabNero10Click
        Tab2.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab3.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab4.BackgroundImage = My.Resources.TabNero10Pishfarz
        ' Skips the sound only when the click came through EntekhaTabShomareh; a real mouse click
        ' reaches here with the flag False.
        If Not SedaRaPakhshNakon Then
            Call PakhshSeda()
        End If
        ' Cleared on every path so the silence lasts for exactly one selection.
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab1()
    End Sub

    Private Sub Tab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab2.Click
        Me.BackgroundImage.Tag = "Tab2"
        Tab1.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab2.BackgroundImage = My.Resources.TabNero10Click
        Tab3.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab4.BackgroundImage = My.Resources.TabNero10Pishfarz
        If Not SedaRaPakhshNakon Then
            Call PakhshSeda()
        End If
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab2()
    End Sub

    Private Sub Tab3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab3.Click
        Me.BackgroundImage.Tag = "Tab3"
        Tab1.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab2.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab3.BackgroundImage = My.Resources.TabNero10Click
        Tab4.BackgroundImage = My.Resources.TabNero10Pishfarz
        If Not SedaRaPakhshNakon Then
            Call PakhshSeda()
        End If
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab3()
    End Sub

    Private Sub Tab4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab4.Click
        Me.BackgroundImage.Tag = "Tab4"
        Tab1.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab2.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab3.BackgroundImage = My.Resources.TabNero10Pishfarz
        Tab4.BackgroundImage = My.Resources.TabNero10Click
        If Not SedaRaPakhshNakon Then
            Call PakhshSeda()
        End If
        SedaRaPakhshNakon = False
        RaiseEvent ClickTab4()
    End Sub

#End Region

#Region "Load And Shown Events"

    ''' <summary>
    ''' Only turns tabs on and never hides them. For example, a TedadTabha of 2 makes Tab1 and Tab2
    ''' visible and leaves Tab3 and Tab4 as they were. Any value outside 1 to 4 matches no case and
    ''' changes no tab.
    ''' </summary>
    Private Sub TabNero10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

#End Region

End Class
