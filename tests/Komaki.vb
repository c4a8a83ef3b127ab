' Shared by the tests: one program at a time, since the pages share ReadXML's document,
' My.Settings and the default frmMain.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Komaki
    ''' <summary>
    ''' Clicks a control the way a mouse click does, for controls without PerformClick.
    ''' </summary>
    Sub Klik(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The program's main form, loaded and shown as at start.
    ''' </summary>
    Function FormAsly() As frmMain
        Dim f As frmMain = SalnamehSalamat.My.MyProject.Forms.frmMain
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Kopy(ByVal c As System.Collections.Specialized.StringCollection) As System.Collections.Specialized.StringCollection
        Kopy = New System.Collections.Specialized.StringCollection
        If c IsNot Nothing Then Kopy.AddRange(c.Cast(Of String).ToArray())
    End Function

    ''' <summary>A key press as the keyboard raises it: KeyDown for a key, KeyPress for a character.</summary>
    Sub Kelid(ByVal ctl As Control, ByVal Kelid As Object)
        Dim Bf = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        If TypeOf Kelid Is Keys Then
            GetType(Control).GetMethod("OnKeyDown", Bf).Invoke(ctl, {New KeyEventArgs(Kelid)})
        Else
            GetType(Control).GetMethod("OnKeyPress", Bf).Invoke(ctl, {New KeyPressEventArgs(Kelid)})
        End If
    End Sub

    ''' <summary>Two quick presses, which the favourites and search boxes take as a double-click.</summary>
    Sub DoBarKlik(ByVal ctl As Control)
        Dim OnMouseDown = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        OnMouseDown.Invoke(ctl, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        OnMouseDown.Invoke(ctl, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
    End Sub

    ''' <summary>Typing: a key press, then the box's text changes.</summary>
    Sub Taip(ByVal cbo As ComboBox, ByVal Matn As String)
        Kelid(cbo, Matn(0))
        cbo.Text = Matn
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The first number in a label's text.
    ''' </summary>
    Function Adad(ByVal matn As String) As Double
        Return CDbl(Text.RegularExpressions.Regex.Match(matn, "[0-9]+([.,][0-9]+)?").Value)
    End Function

    ''' <summary>
    ''' Runs Kar, which shows a modal message box, and answers it with Javab from a timer of the
    ''' same message loop. Returns the box's text (Mono's MessageBoxForm keeps it in msgbox_text).
    ''' </summary>
    Function JavabPayam(ByVal Javab As DialogResult, ByVal Kar As Action) As String
        Dim Matn As String = Nothing
        Using Saat As New Timer With {.Interval = 50}
            AddHandler Saat.Tick,
                Sub()
                    Dim Payam As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(k) k.Modal)
                    If Payam Is Nothing Then Return
                    Saat.Stop()
                    Matn = CStr(Payam.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Payam))
                    Payam.DialogResult = Javab
                End Sub
            Saat.Start()
            Kar()
        End Using
        Assert.NotNull(Matn)
        Return Matn
    End Function
End Module
