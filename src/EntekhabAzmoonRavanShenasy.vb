' Lists the XML tests found in the install folder's Test directory in a searchable combo box,
' shows details of the chosen test in three labels, and raises an event naming the chosen file.
' GerftanAzmoonhayMojood fills two parallel stores: Items holds display text ":. name .:" and
' AutoCompleteCustomSource holds "root|name" pairs. Every later lookup scans those pairs and
' matches the decorated name against the combo text to recover the root. AmadehSazi must run
' first, or no pairs exist. ReadXML is used as open-then-read: openXml selects a file and ReadNode
' queries it.
Imports System.Collections.ObjectModel

Public Class EntekhabAzmoonRavanShenasy

#Region " User Define Function "

    ''' <summary>
    ''' Resets the labels to "-", reloads the test list, then clears the typed text and closes the
    ''' list so nothing appears selected.
    ''' </summary>
    Public Sub AmadehSazi()

        lblManbaaAzmoon.Text = "-"
        lblTedadGozinhayHarSoal.Text = "تعداد گزینه های هر سوال : -"
        lblTedadSoalatAzmoon.Text = "تعداد سوالات آزمون : -"

        Call GerftanAzmoonhayMojood()

        cmbJostejoo.Text = Nothing
        cmbJostejoo.DroppedDown = False

    End Sub

    ''' <summary>
    ''' Does nothing when no item is selected; otherwise finds the root for the current text and
    ''' reads that file's Info values into the labels.
    ''' </summary>
    Private Sub GerftanEtelatAzmoon()

        If cmbJostejoo.SelectedIndex = -1 Then
            Exit Sub
        End If
        Dim i As Integer
        Dim Azmoon() As String = Nothing
        Dim NamFileXmlAzmoon As String = Nothing

        ' The first pair whose decorated name contains the combo text wins, since InStr returns a
        ' position above zero on a match.
        For i = 0 To cmbJostejoo.AutoCompleteCustomSource.Count - 1
            Azmoon = Split(cmbJostejoo.AutoCompleteCustomSource(i).ToString, "|")
            If InStr(1, ":. " & Azmoon(1) & " .:", cmbJostejoo.Text, CompareMethod.Text) Then
                NamFileXmlAzmoon = Azmoon(0)
                Azmoon = Nothing
                Exit For
            End If
        Next i
        ' The root doubles as file name and as top element, so "abc" opens "Test\abc.xml" and
        ' queries "/abc/Info/...".
        ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\Test\" & NamFileXmlAzmoon & ".xml")

        ' Only Type 1 fills the labels. Other types set them back to "-".
        Dim NoaAzmoon As Byte = ReadXML.ReadNode("/" & NamFileXmlAzmoon & "/Info/Type")
        Select Case NoaAzmoon
            Case 1

                Dim TedadGozineh As String = ReadXML.ReadNode("/" & NamFileXmlAzmoon & "/Info/Selection")
                ' A Selection of "0" is shown as fixed text instead of a count.
                If TedadGozineh = "0" Then : TedadGozineh = "متغيير" : End If
                lblTedadSoalatAzmoon.Text = "تعداد سوالات آزمون : " & ReadXML.ReadNode("/" & NamFileXmlAzmoon & "/Info/Tedad")
                lblTedadGozinhayHarSoal.Text = "تعداد گزينه هاي هر سوال : " & TedadGozineh
                lblManbaaAzmoon.Text = "" & ReadXML.ReadNode("/" & NamFileXmlAzmoon & "/Info/Comment")

            Case Else

                lblManbaaAzmoon.Text = "-"
                lblTedadGozinhayHarSoal.Text = "تعداد گزینه های هر سوال : -"
                lblTedadSoalatAzmoon.Text = "تعداد سوالات آزمون : -"

        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds both lists from the *.xml files directly in the Test folder, reading each file's
    ''' Info/Name.
    ''' </summary>
    Private Sub GerftanAzmoonhayMojood()

        searchResults = My.Computer.FileSystem.GetFiles(MotghayrhayEshteraky.MahlNasbBarnameh & "\Test", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")

        ' On an empty folder the message shows and the previous lists are kept, because clearing
        ' happens only after this check.
        If searchResults Is Nothing Or searchResults.Count < 1 Then

            MessageBox.Show("هیچ نوع آزمونی وجود ندارد", "توجه", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            Exit Sub

        End If

        cmbJostejoo.Items.Clear()
        cmbJostejoo.AutoCompleteCustomSource.Clear()

        Dim Path() As String
        Dim NamAzmoon As String = Nothing
        Dim NamRoot As String

        For Each PathXml As String In searchResults
            Path = Split(PathXml.Replace("/", "\"), "\")
            ' Strips the last four characters (".xml") from the file name: "C:\App\Test\abc.xml"
            ' splits to "abc.xml", length 7, Mid(…, 1, 3) gives "abc".
            NamRoot = Mid(Path(UBound(Path, 1)), 1, Len(Path(UBound(Path, 1))) - 4)
            ReadXML.openXml(PathXml)
            NamAzmoon = ReadXML.ReadNode("/" & NamRoot & "/Info/Name")
            cmbJostejoo.Items.Add(":. " & NamAzmoon & " .:")
            ' Stored as "abc|Name" so later splits on "|" give the root at index 0 and the display
            ' name at index 1.
            cmbJostejoo.AutoCompleteCustomSource.Add(NamRoot & "|" & NamAzmoon)
        Next

        Path = Nothing

    End Sub

    Private Declare Auto Function SendMessage Lib "user32.dll" Alias "SendMessage" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Boolean, ByVal lParam As Integer) As Integer
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1

#End Region

#Region " Xpnama "

    ''' <summary>
    ''' Holds the file list from the last scan; read only inside GerftanAzmoonhayMojood.
    ''' </summary>
    Dim searchResults As ReadOnlyCollection(Of String)

    ''' <summary>
    ''' Carries the root name, which is the file name without ".xml".
    ''' </summary>
    Public Event AzmoonEntekhabShod(ByVal NamFileXmlAzmoon As String)

    Public Event BeRoozResany()

#End Region

#Region " Sub and Function "

    Private Sub cmbJostejoo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJostejoo.Click

        Call GerftanEtelatAzmoon()

    End Sub

    Private Sub cmbJostejoo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJostejoo.GotFocus

        ' Opens the list as soon as the box takes focus.
        cmbJostejoo.DroppedDown = True

    End Sub

    Private Sub cmbJostejoo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbJostejoo.KeyDown

        If e.KeyCode = Keys.End Then

        ElseIf e.KeyCode = Keys.Down Then

        End If

    End Sub

    Private Sub cmbJostejoo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbJostejoo.KeyPress

        ' Sent on every key press, moving the caret to the end of the text.
        SendKeys.Send("{End}")

        ' Enter with an item selected moves focus to the start button and raises
        ' AzmoonEntekhabShod with the matching root.
        If e.KeyChar = Chr(13) And cmbJostejoo.SelectedIndex <> -1 Then

            Dim AzmoonMojood() As String = Nothing
            Dim i As Integer

            For i = 0 To cmbJostejoo.AutoCompleteCustomSource.Count - 1
                AzmoonMojood = Split(cmbJostejoo.AutoCompleteCustomSource(i).ToString, "|")
                If InStr(1, ":. " & AzmoonMojood(1) & " .:", cmbJostejoo.Text, CompareMethod.Text) Then
                    btnShoroAzmoon.Focus()
                    RaiseEvent AzmoonEntekhabShod(AzmoonMojood(0))
                    AzmoonMojood = Nothing
                    Exit For
                End If
            Next i

        Else

        End If

    End Sub

    Private Sub cmbJostejoo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJostejoo.LostFocus

        ' Sends a non-client left-button-down message to this control's own window handle when the
        ' combo loses focus.
        SendMessage(Me.Handle, WM_NCLBUTTONDOWN, True, 0)

    End Sub

    ''' <summary>
    ''' Each edit clears the labels and refilters the list to names containing the typed text,
    ''' compared without case.
    ''' </summary>
    Private Sub cmbJostejoo_TextUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJostejoo.TextUpdate

        Dim Azmoon() As String = Nothing
        lblManbaaAzmoon.Text = "-"
        lblTedadGozinhayHarSoal.Text = "تعداد گزینه های هر سوال : -"
        lblTedadSoalatAzmoon.Text = "تعداد سوالات آزمون : -"

        cmbJostejoo.DroppedDown = False

        If cmbJostejoo.Text = "" Then
            Dim i As Integer
            cmbJostejoo.Items.Clear()
            For i = 0 To cmbJostejoo.AutoCompleteCustomSource.Count - 1
                Azmoon = Split(cmbJostejoo.AutoCompleteCustomSource(i).ToString, "|")
                cmbJostejoo.Items.Add(":." & Azmoon(1) & ".:")
            Next i
            cmbJostejoo.DroppedDown = True
        End If

        If cmbJostejoo.AutoCompleteCustomSource.Count <> -1 Then

            Dim n As Integer
            cmbJostejoo.Items.Clear()
            For n = 0 To cmbJostejoo.AutoCompleteCustomSource.Count - 1
                Azmoon = Split(cmbJostejoo.AutoCompleteCustomSource(n).ToString, "|")
                ' With empty text InStr returns 1, so every entry passes and the list is rebuilt
                ' in the spaced ":. name .:" form.
                If InStr(1, Azmoon(1), cmbJostejoo.Text, CompareMethod.Text) Then
                    cmbJostejoo.Items.Add(":. " & Azmoon(1) & " .:")
                End If
            Next n
            If cmbJostejoo.Items.Count > 0 Then
                cmbJostejoo.DroppedDown = True
            End If

        End If

    End Sub

    Private Sub cmbJostejoo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJostejoo.SelectedIndexChanged

        Call GerftanEtelatAzmoon()

    End Sub

    ''' <summary>
    ''' Only raises BeRoozResany; any reload is up to the handler.
    ''' </summary>
    Private Sub btnAzmoonhayBishtar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAzmoonhayBishtar.Click

        RaiseEvent BeRoozResany()

    End Sub

    ''' <summary>
    ''' Same lookup as the Enter key, but focus stays where it is.
    ''' </summary>
    Private Sub btnShoroAzmoon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShoroAzmoon.Click

        Dim Azmoon() As String = Nothing

        If cmbJostejoo.SelectedIndex = -1 Then : Exit Sub : End If

        Dim i As Integer
        For i = 0 To cmbJostejoo.AutoCompleteCustomSource.Count - 1
            Azmoon = Split(cmbJostejoo.AutoCompleteCustomSource(i).ToString, "|")
            If InStr(1, ":. " & Azmoon(1) & " .:", cmbJostejoo.Text, CompareMethod.Text) Then
                RaiseEvent AzmoonEntekhabShod(Azmoon(0))
                Azmoon = Nothing
                Exit For
            End If
        Next i

    End Sub

#End Region

End Class
