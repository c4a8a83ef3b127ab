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

    ''' <summary>Typing: a key press, then the box's text changes.</summary>
    Sub Taip(ByVal cbo As ComboBox, ByVal Matn As String)
        Kelid(cbo, Matn(0))
        cbo.Text = Matn
        Application.DoEvents()
    End Sub
End Module
