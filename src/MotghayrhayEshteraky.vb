''' <summary>
''' Module-wide state and helpers shared by the program's forms. Fields are read once at module
''' initialization from the application directory and My.Settings. AndazehFelyBarnameh records which
''' window size TaghirAndazehPanjreh last applied to frmMain. RandomSelect draws bounded random
''' integers, and BazKardanNeshani opens a link through the shell with an xdg-open fallback.
''' AnimateCtl maps a NoveEffect onto user32 AnimateWindow flags to slide, expand or fade a control
''' in or out.
''' </summary>
Module MotghayrhayEshteraky

    Public MahlNasbBarnameh As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' Copied from My.Settings when the module initializes, so it keeps that value until it is
    ''' assigned.
    ''' </summary>
    Public AdjustHijriDate As Integer = My.Settings.EkhtelafTarikhHijriGhamary

    Public Enum SizePanjreh
        SizePanjrehNormal = 1
        SizePanjrehLarge = 2
    End Enum

    Public AndazehFelyBarnameh As SizePanjreh = SizePanjreh.SizePanjrehNormal

    ''' <summary>
    ''' Setting MinimumSize and MaximumSize to the same value as Size pins frmMain at 516 × 463 or
    ''' 516 × 595, so the user cannot resize it, and the background image is swapped to match. Any
    ''' other value leaves everything unchanged.
    ''' </summary>
    Public Sub TaghirAndazehPanjreh(ByVal NoveTaghirBe As SizePanjreh)
        Select Case NoveTaghirBe
            Case SizePanjreh.SizePanjrehNormal
                frmMain.BackgroundImage = My.Resources.BackBarnamehNormal
                frmMain.MinimumSize = New Size(516, 463)
                frmMain.MaximumSize = New Size(516, 463)
                frmMain.Size = New Size(516, 463)
                AndazehFelyBarnameh = SizePanjreh.SizePanjrehNormal
            Case SizePanjreh.SizePanjrehLarge
                frmMain.BackgroundImage = My.Resources.BackBarnamehLarge
                frmMain.MinimumSize = New Size(516, 595)
                frmMain.MaximumSize = New Size(516, 595)
                frmMain.Size = New Size(516, 595)
                AndazehFelyBarnameh = SizePanjreh.SizePanjrehLarge
        End Select
    End Sub

    Public PakhshESeda As Boolean = My.Settings.PakhshSedad


    Public Function RandomSelect(ByVal Max As Integer, Optional ByVal Min As Integer = 1) As Integer
        'This Function Allows you to choose a number at random
        Randomize()
        ' Rnd returns a value in [0, 1), so the result runs from Min to Max inclusive: with Max 6
        ' and Min 1, Rnd 0 gives 1 and Rnd 0.99 gives Int(6.94) = 6. Randomize reseeds from the
        ' system timer on every call.
        Return Int((Max - Min + 1) * Rnd() + Min)
    End Function

    ''' <summary>
    ''' Opens a link in the user's browser or mail program.
    ''' </summary>
    Public Sub BazKardanNeshani(ByVal Neshani As String)
        ' Process.Start with a bare link leaves it to the shell to choose the handler; on
        ' Win32Exception the link is passed to xdg-open wrapped in quotes.
        Try
            System.Diagnostics.Process.Start(Neshani)
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono hands no URL to a browser by itself; xdg-open does.
            System.Diagnostics.Process.Start("xdg-open", """" & Neshani & """")
        End Try
    End Sub


    Public Enum NoveEffect
        AzRastBeChap = 1
        AzChapBeRast = 2
        AzBalaBePaein = 3
        AzPaeinBeBala = 4
        AzMarkaz = 5
        Mahv = 6
    End Enum

    ''' <summary>
    ''' Values of the Win32 AnimateWindow flags; they are combined with Or, as with AW_HIDE plus a
    ''' direction.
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

    Public Declare Function AnimateWindow Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal time As Integer, ByVal flags As AnimateWindowFlags) As Boolean


    ''' <summary>
    ''' Showing uses the named direction, while hiding adds AW_HIDE and the opposite direction flag;
    ''' for example, AzRastBeChap shows with AW_HOR_NEGATIVE and hides with AW_HOR_POSITIVE.
    ''' ModatZaman is the duration in milliseconds and defaults to 1000. Reading ctl.Handle creates
    ''' the control's window handle if it does not exist yet.
    ''' </summary>
    Public Sub AnimateCtl(ByVal ctl As Control, ByVal NoveEffect As NoveEffect, ByVal Start As Boolean, Optional ByVal ModatZaman As Integer = 1000)
        Select Case NoveEffect
            ' The cases are fully qualified because the parameter NoveEffect hides the enum's own
            ' name inside this method.
            Case SalnamehSalamat.NoveEffect.AzRastBeChap
                If Start Then
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HOR_NEGATIVE)
                Else
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HIDE Or AnimateWindowFlags.AW_HOR_POSITIVE)
                End If
            Case SalnamehSalamat.NoveEffect.AzChapBeRast
                If Start Then
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HOR_POSITIVE)
                Else
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HIDE Or AnimateWindowFlags.AW_HOR_NEGATIVE)
                End If
            Case SalnamehSalamat.NoveEffect.AzBalaBePaein
                If Start Then
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_VER_POSITIVE)
                Else
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HIDE Or AnimateWindowFlags.AW_VER_NEGATIVE)
                End If
            Case SalnamehSalamat.NoveEffect.AzPaeinBeBala
                If Start Then
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_VER_NEGATIVE)
                Else
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HIDE Or AnimateWindowFlags.AW_VER_POSITIVE)
                End If
            Case SalnamehSalamat.NoveEffect.AzMarkaz
                If Start Then
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_CENTER)
                Else
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HIDE Or AnimateWindowFlags.AW_CENTER)
                End If
            Case SalnamehSalamat.NoveEffect.Mahv
                If Start Then
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_BLEND)
                Else
                    AnimateWindow(ctl.Handle, ModatZaman, AnimateWindowFlags.AW_HIDE Or AnimateWindowFlags.AW_BLEND)
                End If
        End Select
    End Sub

End Module
