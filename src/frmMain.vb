''' <summary>
''' Switches the form between page user controls, recording the page now showing in Tag as a
''' SafheyJarySalnameh value. Most navigation handlers hide every top-level UserControl, reset the
''' two lower buttons' images, call the target page's AmadehSazi, show it and bring it to front, and
''' set Tag last. The resize handler and the button handlers read Tag back to decide what to show,
''' animate or highlight. Moving to or from FehrestMataleb1 also moves controls and resizes the
''' window behind a fade via AnimateMe, and the Tag checks keep those moves paired. The window can
''' be dragged through a WM_NCHITTEST override, with a mouse-event fallback.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' The values are the Win32 AW_* constants for AnimateWindow. Direction flags are combined with
    ''' AW_HIDE by Or to turn a show animation into a hide animation.
    ''' </summary>
    Public Enum AnimateWindowFlags
        AW_HOR_POSITIVE = &H1
        AW_HOR_NEGATIVE = &H2
        AW_VER_POSITIVE = &H4
        AW_VER_NEGATIVE = &H8
        AW_CENTER = &H10
        AW_HIDE = &H10000
        AW_ACTIVATE = &H20000
        AW_SLIDE = &H40000
        AW_BLEND = &H80000
    End Enum
    ''' <summary>
    ''' The form's Tag holds one of these values to record the page now on screen. Tag is an Object,
    ''' so the Select Case and If tests that use it compare late-bound, and a value not listed here
    ''' matches none of their cases.
    ''' </summary>
    Public Enum SafheyJarySalnameh
        SafheyNokhost = 1
        FehrestMataleb = 2
        SafheyAval = 3
        SafheyDovom = 4
        SafheySevom = 5
        Tanzimat = 6
        BeRoozResany = 7
        Darbareh = 8
    End Enum

    <Runtime.InteropServices.DllImportAttribute("user32.dll")> _
   Public Shared Function AnimateWindow( _
      ByVal hwnd As IntPtr, _
      ByVal time As Integer, _
      ByVal flags As AnimateWindowFlags) As Boolean
    End Function 'AnimateWindow

    ''' <summary>
    ''' Only the hit-test message is answered here. Every other message goes to the base form, so
    ''' painting, input and closing behave as usual.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        'Drag le kardan pareh Baraye SalnamehSalamat
        If m.Msg = &H84 Then
            ' 2 is HTCAPTION, so a press anywhere on the form's own surface counts as a press on
            ' the caption and Windows moves the window. Child controls get their own hit tests, so
            ' they still take their clicks.
            m.Result = New IntPtr(2)
        Else
            MyBase.WndProc(m)
        End If
    End Sub
    ''' <summary>
    ''' Holds the press point in client coordinates. The drag keeps this point under the pointer.
    ''' </summary>
    Dim NoghtehKeshidan As Point
    ''' <summary>
    ''' Where no WM_NCHITTEST arrives for the surface (Mono), its MouseDown and MouseMove drag the form.
    ''' </summary>
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        NoghtehKeshidan = e.Location
    End Sub
    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Example: a press at (10,10) followed by a move to (15,12) shifts Location by (5,2). The
        ' form moves with the pointer, so the next event reports the point near (10,10) again and
        ' the motion does not build up.
        If e.Button = MouseButtons.Left Then Location += New Size(e.X - NoghtehKeshidan.X, e.Y - NoghtehKeshidan.Y)
    End Sub
    ''' <summary>
    ''' An unknown effect name matches no case, so nothing happens. ModatZaman is the duration in
    ''' milliseconds, and Start False hides the window.
    ''' </summary>
    Private Sub Animate(ByVal NoveEffect As String, ByVal Start As Boolean, Optional ByVal ModatZaman As Integer = 1000)
        ' Where user32.dll has no AnimateWindow (Mono), the call fails and the window just changes.
        On Error Resume Next
        ' Each effect shows in one direction and hides in the opposite one with AW_HIDE, so a hide
        ' followed by a show looks like a single motion leaving and coming back.
        Select Case NoveEffect
            Case "AzRastBeChap"
                If Start = True Then
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_HOR_NEGATIVE)
                Else
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_HOR_POSITIVE Or AnimateWindowFlags.AW_HIDE)
                End If
            Case "AzChapBeRast"
                If Start = True Then
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_HOR_POSITIVE)
                Else
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_HOR_NEGATIVE Or AnimateWindowFlags.AW_HIDE)
                End If
            Case "AzBalaBePaein"
                If Start = True Then
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_VER_POSITIVE)
                Else
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_VER_NEGATIVE Or AnimateWindowFlags.AW_HIDE)
                End If
            Case "AzPaeinBeBala"
                If Start = True Then
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_VER_NEGATIVE)
                Else
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_VER_POSITIVE Or AnimateWindowFlags.AW_HIDE)
                End If
            Case "AzMarkaz"
                If Start = True Then
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_CENTER)
                Else
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_CENTER Or AnimateWindowFlags.AW_HIDE)
                End If
            Case "Mahv"
                If Start = True Then
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_BLEND)
                Else
                    AnimateWindow(Handle, ModatZaman, AnimateWindowFlags.AW_BLEND Or AnimateWindowFlags.AW_HIDE)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The window is faded out in 20 ms before its controls move and its size changes, then faded
    ''' back in over 200 ms, so the jump is not seen. The callers run True only when Tag is not
    ''' FehrestMataleb and False only when it is, which keeps each +132 paired with a -132.
    ''' </summary>
    Private Sub AnimateMe(ByVal BozorgShavad As Boolean)
        Const Bozorg As Boolean = True
        Animate("Mahv", False, 20)
        ' Bozorg is just the constant True used as a case label. Example: a button whose Top is
        ' 300 moves to 432 on True and back to 300 on False.
        Select Case BozorgShavad
            Case False
                btnFehrestMataleb.Top -= 132 : btnSafhehyNokhost.Top -= 132 : btnKhoroj.Top -= 132
                panelSalamat.Top -= 132
                TaghirAndazehPanjreh(SizePanjreh.SizePanjrehNormal)
            Case Bozorg
                btnFehrestMataleb.Top += 132 : btnSafhehyNokhost.Top += 132 : btnKhoroj.Top += 132
                panelSalamat.Top += 132
                TaghirAndazehPanjreh(SizePanjreh.SizePanjrehLarge)
        End Select

        Animate("Mahv", True, 200)
    End Sub
    ''' <summary>
    ''' AudioPlayMode.Background returns at once, so the click sound does not delay the page switch
    ''' that follows.
    ''' </summary>
    Private Sub PakhshSeda()
        If PakhshESeda = True Then My.Computer.Audio.Play(MahlNasbBarnameh & "\Sounds\click.wav", AudioPlayMode.Background)
    End Sub
    ''' <summary>
    ''' The hover image doubles as the mark of the current page, so both lower buttons go back to
    ''' their default image when a page that belongs to neither of them is shown.
    ''' </summary>
    Private Sub BargardandanhalatAvalyehDokmehayPaeyn()
        btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostPishfarz
        btnFehrestMataleb.BackgroundImage = My.Resources.picbtnFehrestMatalebPishfarz
    End Sub
    ''' <summary>
    ''' Only controls directly in Me.Controls are checked, so user controls nested inside panels
    ''' keep their visibility.
    ''' </summary>
    Private Sub Makhfy()
        For Each ctr As Control In Me.Controls
            If TypeOf ctr Is UserControl Then
                ctr.Visible = False
            End If
        Next
        ' Lets the hidden pages repaint away before the next page is prepared.
        Application.DoEvents()
    End Sub
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings are read once at load, so a later change to OnTop takes effect only on the next
        ' start.
        TopMost = My.Settings.OnTop
        Me.ResizeRedraw = True
        ' Switches keyboard input to the Persian culture for the text fields on the pages.
        System.Windows.Forms.InputLanguage.CurrentInputLanguage = System.Windows.Forms.InputLanguage.FromCulture(New System.Globalization.CultureInfo("fa-IR"))
        Makhfy()
        SafhehyNokhost1.AmadehSazi()
        ' Marks the start-page button as current, matching the Tag set on the next line.
        btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostMouseMove
        Tag = SafheyJarySalnameh.SafheyNokhost
        Application.DoEvents()
        SafhehyNokhost1.Visible = True
    End Sub
    ''' <summary>
    ''' Only Minimized and Normal are handled. The current page is hidden while the window is
    ''' minimized and shown again on restore.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Select Case WindowState
            Case FormWindowState.Minimized
                Select Case Tag
                    Case SafheyJarySalnameh.SafheyNokhost
                        SafhehyNokhost1.Visible = False
                    Case SafheyJarySalnameh.FehrestMataleb
                        FehrestMataleb1.Visible = False
                    Case SafheyJarySalnameh.SafheyAval
                        Safheye11.Visible = False
                    Case SafheyJarySalnameh.SafheyDovom
                        Safheye21.Visible = False
                    Case SafheyJarySalnameh.SafheySevom
                        Saheye31.Visible = False
                    Case SafheyJarySalnameh.Tanzimat
                        Tanzimat1.Visible = False
                    Case SafheyJarySalnameh.BeRoozResany
                        BeRoozResanySSL1.Visible = False
                    Case SafheyJarySalnameh.Darbareh
                        Darbareh1.Visible = False
                End Select
            Case FormWindowState.Normal
                Select Case Tag
                    Case SafheyJarySalnameh.SafheyNokhost
                        SafhehyNokhost1.Visible = True
                    Case SafheyJarySalnameh.FehrestMataleb
                        FehrestMataleb1.Visible = True
                    Case SafheyJarySalnameh.SafheyAval
                        Safheye11.Visible = True
                    Case SafheyJarySalnameh.SafheyDovom
                        Safheye21.Visible = True
                    Case SafheyJarySalnameh.SafheySevom
                        Saheye31.Visible = True
                    Case SafheyJarySalnameh.Tanzimat
                        Tanzimat1.Visible = True
                    Case SafheyJarySalnameh.BeRoozResany
                        BeRoozResanySSL1.Visible = True
                    Case SafheyJarySalnameh.Darbareh
                        Darbareh1.Visible = True
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Tag is set last, after the page is prepared and visible.
    ''' </summary>
    Private Sub SafhehyNokhost1_Safhey1Click() Handles SafhehyNokhost1.Safhey1Click
        Makhfy()
        BargardandanhalatAvalyehDokmehayPaeyn()
        Safheye11.AmadehSazi()
        Application.DoEvents()
        Safheye11.Visible = True
        Safheye11.BringToFront()
        Tag = SafheyJarySalnameh.SafheyAval
    End Sub
    Private Sub SafhehyNokhost1_Safhey2Click() Handles SafhehyNokhost1.Safhey2Click
        Makhfy()
        BargardandanhalatAvalyehDokmehayPaeyn()
        Safheye21.AmadehSazi()
        Application.DoEvents()
        Safheye21.Visible = True
        Safheye21.BringToFront()
        Tag = SafheyJarySalnameh.SafheyDovom
    End Sub
    Private Sub SafhehyNokhost1_Safhey3Click() Handles SafhehyNokhost1.Safhey3Click
        Makhfy()
        BargardandanhalatAvalyehDokmehayPaeyn()
        Saheye31.AmadehSazi()
        Application.DoEvents()
        Saheye31.Visible = True
        Saheye31.BringToFront()
        Tag = SafheyJarySalnameh.SafheySevom
    End Sub
    ''' <summary>
    ''' Tanzimat1 is laid over the current page without hiding it, and Tag is left unchanged, so the
    ''' resize handler and the lower buttons still treat the earlier page as current.
    ''' </summary>
    Private Sub SafhehyNokhost1_TanzimatClick() Handles SafhehyNokhost1.TanzimatClick
        BargardandanhalatAvalyehDokmehayPaeyn()
        Tanzimat1.AmadehSazi()
        Application.DoEvents()
        Tanzimat1.Visible = True
        Tanzimat1.BringToFront()
    End Sub
    Private Sub Tanzimat1_ZakhirehClickShod() Handles Tanzimat1.ZakhirehClickShod
        ' Saving returns to the start page through the same path as its button.
        btnSafhehyNokhost_Click(Me, New System.EventArgs)
    End Sub
    Private Sub Saheye31_BoroBeSafheyBeRoozResanySSL() Handles Saheye31.BoroBeSafheyBeRoozResanySSL
        Makhfy()
        BargardandanhalatAvalyehDokmehayPaeyn()
        BeRoozResanySSL1.AmadehSazi()
        Application.DoEvents()
        BeRoozResanySSL1.Visible = True
        BeRoozResanySSL1.BringToFront()
        Tag = SafheyJarySalnameh.BeRoozResany
    End Sub
    ''' <summary>
    ''' End stops the process at once without raising the form's closing events.
    ''' </summary>
    Private Sub btnKhoroj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKhoroj.Click
        End
    End Sub
    ''' <summary>
    ''' Restores the default image when the pointer leaves.
    ''' </summary>
    Private Sub btnKhoroj_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKhoroj.MouseLeave
        btnKhoroj.BackgroundImage = My.Resources.picbtnKhorojPishfarz
    End Sub
    Private Sub btnKhoroj_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnKhoroj.MouseMove
        btnKhoroj.BackgroundImage = My.Resources.picbtnKhorojMouseMove
    End Sub
    ''' <summary>
    ''' The page check below sees the previous Tag, because Tag is set only at the end of this
    ''' handler.
    ''' </summary>
    Private Sub btnFehrestMataleb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFehrestMataleb.Click
        For Each ctr As Control In Me.Controls
            If TypeOf ctr Is UserControl Then ctr.Visible = False
        Next
        btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostPishfarz
        FehrestMataleb1.BringToFront()
        Application.DoEvents()
        PakhshSeda()
        Select Case Tag
            Case SafheyJarySalnameh.FehrestMataleb
                FehrestMataleb1.BoroBeSafhehy(FehrestMataleb.SafhehJary.Pezeshky)
            ' Coming from any other page, the window is enlarged. The pointer is then put on the
            ' button's new top-left corner, since the button has just moved 132 pixels.
            Case Else
                FehrestMataleb1.BoroBeSafhehy(FehrestMataleb.SafhehJary.Pezeshky)
                AnimateMe(True)
                System.Windows.Forms.Cursor.Position = btnFehrestMataleb.PointToScreen(New Point(0, 0))
        End Select
        ' Stops scrolling on Darbareh1, which may still be running after that page was hidden.
        Darbareh1.StopScroll()
        Application.DoEvents()
        FehrestMataleb1.Visible = True
        Tag = SafheyJarySalnameh.FehrestMataleb
    End Sub
    ''' <summary>
    ''' The hover image stays while the contents page is current, so it marks the selected button.
    ''' </summary>
    Private Sub btnFehrestMataleb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFehrestMataleb.MouseLeave
        If Tag = SafheyJarySalnameh.FehrestMataleb Then
            btnFehrestMataleb.BackgroundImage = My.Resources.picbtnFehrestMatalebMouseMove
        Else
            btnFehrestMataleb.BackgroundImage = My.Resources.picbtnFehrestMatalebPishfarz
        End If
    End Sub
    Private Sub btnFehrestMataleb_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFehrestMataleb.MouseMove
        btnFehrestMataleb.BackgroundImage = My.Resources.picbtnFehrestMatalebMouseMove
    End Sub
    Private Sub btnSafhehyNokhost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSafhehyNokhost.Click
        For Each ctr As Control In Me.Controls
            If TypeOf ctr Is UserControl Then ctr.Visible = False
        Next
        SafhehyNokhost1.BringToFront()
        Application.DoEvents()
        btnFehrestMataleb.BackgroundImage = My.Resources.picbtnFehrestMatalebPishfarz

        PakhshSeda()
        ' Only a return from FehrestMataleb1 shrinks the window, undoing the enlargement made when
        ' that page was opened.
        Select Case Tag
            Case SafheyJarySalnameh.FehrestMataleb
                AnimateMe(False)
                FehrestMataleb1.SafhehRaKochakKon()
                System.Windows.Forms.Cursor.Position = btnSafhehyNokhost.PointToScreen(New Point(0, 0))
            Case Else
                SafhehyNokhost1.Visible = True
        End Select
        Darbareh1.StopScroll()
        Application.DoEvents()
        ' AmadehSazi runs on every visit, so the start page is prepared again each time it is
        ' shown.
        SafhehyNokhost1.AmadehSazi()
        SafhehyNokhost1.Visible = True
        Tag = SafheyJarySalnameh.SafheyNokhost
    End Sub
    ''' <summary>
    ''' The hover image stays while the start page is current, so it marks the selected button.
    ''' </summary>
    Private Sub btnSafhehyNokhost_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSafhehyNokhost.MouseLeave
        If Tag = SafheyJarySalnameh.SafheyNokhost Then
            btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostMouseMove
        Else
            btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostPishfarz
        End If
    End Sub
    Private Sub btnSafhehyNokhost_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSafhehyNokhost.MouseMove
        btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostMouseMove
    End Sub
    Private Sub picSalamat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSalamat.Click
        Makhfy()
        BargardandanhalatAvalyehDokmehayPaeyn()
        ' Leaving FehrestMataleb1 for Darbareh1 also shrinks the window back, as the start-page
        ' button does.
        Select Case Tag
            Case SafheyJarySalnameh.FehrestMataleb
                AnimateMe(False)
                FehrestMataleb1.SafhehRaKochakKon()
                System.Windows.Forms.Cursor.Position = btnSafhehyNokhost.PointToScreen(New Point(0, 0))
            Case Else
                Darbareh1.Visible = True
        End Select
        Application.DoEvents()
        Darbareh1.AmadehSazi()
        Darbareh1.Visible = True
        Darbareh1.BringToFront()
        Tag = SafheyJarySalnameh.Darbareh
    End Sub
    ''' <summary>
    ''' Opens BeRoozResanySSL1 the same way as the request coming from Saheye31.
    ''' </summary>
    Private Sub Darbareh1_DarkhastBeRoozResany() Handles Darbareh1.DarkhastBeRoozResany
        Makhfy()
        BargardandanhalatAvalyehDokmehayPaeyn()
        BeRoozResanySSL1.AmadehSazi()
        Application.DoEvents()
        BeRoozResanySSL1.Visible = True
        BeRoozResanySSL1.BringToFront()
        Tag = SafheyJarySalnameh.BeRoozResany
    End Sub

    ''' <summary>
    ''' The image is reset because the window disappears from under the pointer, so the hover image
    ''' would otherwise still show on restore.
    ''' </summary>
    Private Sub picMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMinimize.Click
        WindowState = FormWindowState.Minimized
        picMinimize.Image = My.Resources.MinimizePishfarz
    End Sub

    Private Sub picMinimize_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMinimize.MouseLeave
        picMinimize.Image = My.Resources.MinimizePishfarz
    End Sub

    Private Sub picMinimize_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimize.MouseMove
        picMinimize.Image = My.Resources.MinimizeMouseMove
    End Sub

    ''' <summary>
    ''' The start-page handler does not set its own button image, so it is marked as current here
    ''' after the return.
    ''' </summary>
    Private Sub BeRoozResanySSL1_BargashtClickShod() Handles BeRoozResanySSL1.BargashtClickShod
        btnSafhehyNokhost_Click(Me, New System.EventArgs)
        btnSafhehyNokhost.BackgroundImage = My.Resources.picbtnSafheyNokhostMouseMove
    End Sub
End Class
