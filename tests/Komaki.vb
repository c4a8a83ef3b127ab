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
End Module
