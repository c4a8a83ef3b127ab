''' <summary>
''' Shows one story from MahlNasbBarnameh\KetabKhaneh\&lt;latin&gt;.xml and puts it on the shelf
''' (My.Settings.Ketab1Setareh to Ketab3Setareh, "latin|farsi" entries).
''' </summary>
Public Class NamyeshKetab

    Public Event BargashtClickShod()
    Dim NamLatin As String
    Dim NamLatinVaFarsi As String
    ' Set while AmadehSazi checks the stars, so CheckedChanged does not save.
    Dim DarHalAmadehSazi As Boolean

    Public Sub AmadehSazi(ByVal NamLatinDastanak As String, ByVal FehrstKetabha As System.Windows.Forms.AutoCompleteStringCollection)
        Dim Ajza As String()
        Dim NamFarsiDastanak As String = Nothing
        ' The title is the index entry ("latin|farsi|tag") whose first field is the latin name.
        If FehrstKetabha Is Nothing = False Then
            For i As Integer = 0 To FehrstKetabha.Count - 1
                Ajza = Split(FehrstKetabha.Item(i), "|")
                If Ajza(0) = NamLatinDastanak Then
                    NamFarsiDastanak = Ajza(1)
                    Exit For
                End If
            Next
        End If
        NamLatin = NamLatinDastanak
        NamLatinVaFarsi = NamLatinDastanak & "|" & NamFarsiDastanak
        lblNamDastanak.Text = NamFarsiDastanak

        Dim MasirDastanak As String = MahlNasbBarnameh & "\KetabKhaneh\" & NamLatinDastanak & ".xml"
        If My.Computer.FileSystem.FileExists(MasirDastanak) Then
            ReadXML.openXml(MasirDastanak)
            ' XML gives line breaks as LF; the TextBox needs CRLF.
            txtMatn.Text = Replace(Trim(ReadXML.ReadNode("/" & NamLatinDastanak & "/Matn")), vbLf, vbCrLf)
            pnlSetareh.Enabled = True
        Else
            txtMatn.Text = "این داستان پیدا نشد."
            pnlSetareh.Enabled = False
        End If

        DarHalAmadehSazi = True
        rBtn1Setareh.Checked = False
        rBtn2Setareh.Checked = False
        rBtn3Setareh.Checked = False
        If DarGhafaseh(My.Settings.Ketab3Setareh) Then
            rBtn3Setareh.Checked = True
        ElseIf DarGhafaseh(My.Settings.Ketab2Setareh) Then
            rBtn2Setareh.Checked = True
        ElseIf DarGhafaseh(My.Settings.Ketab1Setareh) Then
            rBtn1Setareh.Checked = True
        End If
        DarHalAmadehSazi = False
    End Sub

    ''' <summary>
    ''' Shelf entries are matched on the latin name only.
    ''' </summary>
    Private Function DarGhafaseh(ByVal Ghafaseh As System.Collections.Specialized.StringCollection) As Boolean
        If Ghafaseh Is Nothing Then Return False
        For Each item As String In Ghafaseh
            If Split(item, "|")(0) = NamLatin Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' A new collection without this story; Nothing gives an empty one.
    ''' </summary>
    Private Function BedoonInDastanak(ByVal Ghafaseh As System.Collections.Specialized.StringCollection) As System.Collections.Specialized.StringCollection
        BedoonInDastanak = New System.Collections.Specialized.StringCollection
        If Ghafaseh Is Nothing Then Exit Function
        For Each item As String In Ghafaseh
            If Split(item, "|")(0) <> NamLatin Then BedoonInDastanak.Add(item)
        Next
    End Function

    Private Sub rBtnSetareh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn1Setareh.CheckedChanged, rBtn2Setareh.CheckedChanged, rBtn3Setareh.CheckedChanged
        If DarHalAmadehSazi Or CType(sender, RadioButton).Checked = False Then Exit Sub

        ' Taken out of all three, so the story sits on one shelf only, once.
        My.Settings.Ketab1Setareh = BedoonInDastanak(My.Settings.Ketab1Setareh)
        My.Settings.Ketab2Setareh = BedoonInDastanak(My.Settings.Ketab2Setareh)
        My.Settings.Ketab3Setareh = BedoonInDastanak(My.Settings.Ketab3Setareh)

        If sender Is rBtn1Setareh Then
            My.Settings.Ketab1Setareh.Add(NamLatinVaFarsi)
        ElseIf sender Is rBtn2Setareh Then
            My.Settings.Ketab2Setareh.Add(NamLatinVaFarsi)
        Else
            My.Settings.Ketab3Setareh.Add(NamLatinVaFarsi)
        End If
        My.Settings.Save()
    End Sub

    Private Sub picBargashtBeSafheyGhabl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBargashtBeSafheyGhabl.Click
        RaiseEvent BargashtClickShod()
    End Sub

    Private Sub picBargashtBeSafheyGhabl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBargashtBeSafheyGhabl.MouseLeave
        picBargashtBeSafheyGhabl.Image = My.Resources.picBarghshtBeSafheyGhablPishfarz
    End Sub

    Private Sub picBargashtBeSafheyGhabl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBargashtBeSafheyGhabl.MouseMove
        picBargashtBeSafheyGhabl.Image = My.Resources.picBarghshtBeSafheyGhablMouseMove
    End Sub
End Class
