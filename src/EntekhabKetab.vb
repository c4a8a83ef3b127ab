''' <summary>
''' Builds a story picker from the XML files in the program's library folder, and keeps one
''' "latin|title|tag" string per story in the search box's autocomplete source. That collection is
''' the index the search, the detail display and the opening code all read. Choosing a title shows
''' details read back from its XML file, and Enter or double-click raises DastanakEntekhabShod with
''' the entry's file name and the whole index. A second, grouped list shows the 1-, 2- and 3-star
''' entries saved in settings, where Delete removes an entry and rebuilds the view. AmadehSazi must
''' run first, because it builds the index every handler depends on.
''' </summary>
Public Class EntekhabKetab
    Public Event DastanakEntekhabShod(ByVal NamLatinDastanak As String, ByVal FehrstKetabha As AutoCompleteStringCollection)
    ''' <summary>
    ''' Full paths of the XML files found by the last GerftanDastanak call.
    ''' </summary>
    Dim searchResults As ObjectModel.ReadOnlyCollection(Of String)


    ''' <summary>
    ''' Clears the details, rebuilds both lists, then selects the first title; that selection fires
    ''' lstKetab_SelectedIndexChanged, which fills the details in again.
    ''' </summary>
    Public Sub AmadehSazi()
        lblBarchasb.Text = Nothing
        lblGerdAvarandeh.Text = Nothing
        lblNamKetab.Text = Nothing
        llblManba.Text = Nothing
        GerftanDastanak()
        ChidanKetabDarGhafaseh()

        ' With no stories nothing is selected, so the detail labels stay blank.
        If lstKetab.Items.Count < 1 Then Exit Sub
        lstKetab.SelectedItem = lstKetab.Items(0)
    End Sub

    Private Sub GerftanDastanak()
        ' Lists the files directly in the library folder, the one place a story is read from.
        searchResults = My.Computer.FileSystem.GetFiles(MahlNasbBarnameh & "\KetabKhaneh", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
        ' When no file is found the method shows a message and leaves before clearing, so the list
        ' and the index keep whatever they held before.
        If searchResults Is Nothing Or searchResults.Count < 1 Then
            MessageBox.Show("هیچ داستان کوتاهی وجود ندارد", "توجه", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            Exit Sub
        End If
        Dim Ajza As String()
        Dim NamLatinDastanak As String
        Dim NamFarsiDastanak As String
        Dim BarChasb As String
        ' The list and the index are cleared and refilled together, one item per file in the same
        ' order.
        lstKetab.Items.Clear()
        txtJostejoo.AutoCompleteCustomSource.Clear()
        For Each item As String In searchResults
            ' Both kinds of separator are turned into backslashes so the last part is always the
            ' file name.
            Ajza = Split(item.Replace("/", "\"), "\")
            ' Dropping the last four characters removes ".xml"; for example
            ' "...\KetabKhaneh\Rostam.xml" gives "Rostam", and this name is also the root element
            ' in the node paths, such as "/Rostam/NamFarsi".
            NamLatinDastanak = Mid(Ajza(UBound(Ajza)), 1, Len(Ajza(UBound(Ajza))) - 4)
            ' The ReadNode calls that follow read from the document opened here, so the open must
            ' come first.
            ReadXML.openXml(item)
            NamFarsiDastanak = ReadXML.ReadNode(("/" & NamLatinDastanak) & "/NamFarsi")
            BarChasb = ReadXML.ReadNode(("/" & NamLatinDastanak) & "/BarChasb")
            lstKetab.Items.Add(NamFarsiDastanak)
            ' Field 0 is the file name used to open the story, field 1 is the title shown in the
            ' list, and field 2 is the tag.
            txtJostejoo.AutoCompleteCustomSource.Add(NamLatinDastanak & "|" & NamFarsiDastanak & "|" & BarChasb)
        Next
        Ajza = Nothing
        lblTedadKetab.Text = lstKetab.Items.Count
    End Sub

    ''' <summary>
    ''' Each saved entry has the form "latin|title"; Tag keeps the file name for opening and Text
    ''' shows the title.
    ''' </summary>
    Public Sub ChidanKetabDarGhafaseh()
        lstVGhafaseh.Items.Clear()
        Dim Ajza As String()
        Ajza = Nothing

        Dim AsliLstItem1 As System.Windows.Forms.ListViewItem

        ' A setting that is Nothing contributes no items to its group.
        If My.Settings.Ketab1Setareh Is Nothing = False Then
            For i As Integer = 0 To My.Settings.Ketab1Setareh.Count - 1
                Ajza = Split(My.Settings.Ketab1Setareh(i).ToString(), "|")
                AsliLstItem1 = New System.Windows.Forms.ListViewItem
                AsliLstItem1.Tag = Ajza(0)
                AsliLstItem1.Text = Ajza(1)
                ' One-star entries go to group 2, two-star entries to group 1, and three-star
                ' entries to group 0; lstVGhafaseh_KeyDown depends on this same mapping when it
                ' deletes.
                AsliLstItem1.Group = lstVGhafaseh.Groups(2)
                lstVGhafaseh.Items.Add(AsliLstItem1)
            Next
        End If

        If My.Settings.Ketab2Setareh Is Nothing = False Then
            For i As Integer = 0 To My.Settings.Ketab2Setareh.Count - 1
                Ajza = Split(My.Settings.Ketab2Setareh(i).ToString(), "|")
                AsliLstItem1 = New System.Windows.Forms.ListViewItem
                AsliLstItem1.Tag = Ajza(0)
                AsliLstItem1.Text = Ajza(1)
                AsliLstItem1.Group = lstVGhafaseh.Groups(1)
                lstVGhafaseh.Items.Add(AsliLstItem1)
            Next
        End If

        If My.Settings.Ketab3Setareh Is Nothing = False Then
            For i As Integer = 0 To My.Settings.Ketab3Setareh.Count - 1
                Ajza = Split(My.Settings.Ketab3Setareh(i).ToString(), "|")
                AsliLstItem1 = New System.Windows.Forms.ListViewItem
                AsliLstItem1.Tag = Ajza(0)
                AsliLstItem1.Text = Ajza(1)
                AsliLstItem1.Group = lstVGhafaseh.Groups(0)
                lstVGhafaseh.Items.Add(AsliLstItem1)
            Next
        End If
    End Sub

    Private Sub lstKetab_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstKetab.DrawItem
        ' The list is owner-drawn, so this handler paints every row itself.
        e.DrawBackground()
        ' An empty list is painted with index -1, which has no item to draw.
        If e.Index = -1 Then Exit Sub
        Dim GhalebMatn As New StringFormat
        GhalebMatn.LineAlignment = StringAlignment.Center
        ' Far puts each title at the right edge, and Center centres it vertically.
        GhalebMatn.Alignment = StringAlignment.Far
        ' National substitution draws the digits in a title with the native digits of the language
        ' given here.
        GhalebMatn.SetDigitSubstitution(1065, StringDigitSubstitute.National)

        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            ' The highlight image is drawn at a fixed 266 by 30 size from the row's top-left
            ' corner, clipped to that rectangle.
            Dim InpRec As New Rectangle(e.Bounds.Left, e.Bounds.Top, 266, 30)
            e.Graphics.DrawImageUnscaledAndClipped(My.Resources.HighLightEntekhabKetab, InpRec)
            e.Graphics.DrawString(lstKetab.GetItemText(lstKetab.Items(e.Index)), e.Font, Brushes.DarkOrchid, e.Bounds, GhalebMatn)
        Else
            e.Graphics.DrawString(lstKetab.GetItemText(lstKetab.Items(e.Index)), e.Font, Brushes.Black, e.Bounds, GhalebMatn)
        End If
        e.DrawFocusRectangle()
    End Sub

    Private Sub lstKetab_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lstKetab.KeyPress
        ' Enter on a selected title searches the index for its file name; when titles repeat, the
        ' first matching entry is the one opened.
        If e.KeyChar = vbCr And lstKetab.SelectedIndex <> -1 Then
            Dim Ajza As String()
            Ajza = Nothing
            Dim DastanakST As String = Nothing
            For i = 0 To txtJostejoo.AutoCompleteCustomSource.Count - 1
                DastanakST = txtJostejoo.AutoCompleteCustomSource.Item(i).ToString
                ' The first entry whose title (field 1) is the selected title wins.
                Ajza = Split(DastanakST, "|")
                If Ajza(1) = lstKetab.Text Then
                    RaiseEvent DastanakEntekhabShod(Ajza(0), txtJostejoo.AutoCompleteCustomSource)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Double-click performs the same first-match lookup as Enter.
    ''' </summary>
    Private Sub lstKetab_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstKetab.MouseDoubleClick
        If lstKetab.SelectedIndex = -1 Then Exit Sub

        Dim Ajza As String()
        Ajza = Nothing
        Dim DastanakST As String = Nothing

        For i = 0 To txtJostejoo.AutoCompleteCustomSource.Count - 1
            DastanakST = txtJostejoo.AutoCompleteCustomSource.Item(i).ToString
            Ajza = Split(DastanakST, "|")
            If Ajza(1) = lstKetab.Text Then
                RaiseEvent DastanakEntekhabShod(Ajza(0), txtJostejoo.AutoCompleteCustomSource)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub lstKetab_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstKetab.SelectedIndexChanged
        If lstKetab.SelectedIndex = -1 Then Exit Sub

        Dim Ajza As String()
        Ajza = Nothing
        Dim DastanakST As String = Nothing

        For i = 0 To txtJostejoo.AutoCompleteCustomSource.Count - 1
            DastanakST = txtJostejoo.AutoCompleteCustomSource.Item(i).ToString
            ' This uses the same title match as opening, so the details shown belong to the entry
            ' that Enter or double-click would open.
            If Split(DastanakST, "|")(1) = lstKetab.Text Then
                Ajza = Split(DastanakST, "|")
                Exit For
            End If
        Next

        ' The title and tag come from the index entry, while the author and source are read from
        ' the story's XML file.
        lblNamKetab.Text = Ajza(1)
        lblBarchasb.Text = Ajza(2)

        ' The path rebuilt from field 0 points to the same file GerftanDastanak listed.
        ReadXML.openXml(MahlNasbBarnameh & "\KetabKhaneh\" & Ajza(0) & ".xml")
        lblGerdAvarandeh.Text = ReadXML.ReadNode(("/" & Ajza(0)) & "/Gerdavarandeh")
        llblManba.Text = ReadXML.ReadNode(("/" & Ajza(0)) & "/Manba")
        Ajza = Nothing
    End Sub

    Private Sub llblManba_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblManba.LinkClicked
        ' An empty source leaves nothing to open.
        If llblManba.Text = Nothing Then Exit Sub
        Dim ManbaUri As Uri = Nothing
        ' Only absolute http or https addresses reach BazKardanNeshani; relative text or another
        ' scheme such as ftp is ignored.
        If Not Uri.TryCreate(llblManba.Text.Trim(), UriKind.Absolute, ManbaUri) Then Exit Sub
        If ManbaUri.Scheme <> Uri.UriSchemeHttp AndAlso ManbaUri.Scheme <> Uri.UriSchemeHttps Then Exit Sub
        BazKardanNeshani(ManbaUri.AbsoluteUri)
    End Sub

    Private Sub txtJostejoo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJostejoo.GotFocus
        ' Clearing the text fires txtJostejoo_TextChanged, which with empty text refills the list
        ' with every story.
        txtJostejoo.Text = Nothing
        txtJostejoo.ForeColor = Color.Black
    End Sub

    Private Sub txtJostejoo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJostejoo.KeyDown
        If e.KeyCode = Keys.Down Then
            lstKetab.Focus()
            ' Down arrow moves into the list and selects the first title, which fires its
            ' SelectedIndexChanged and shows details.
            If lstKetab.Items.Count > 0 Then lstKetab.SelectedIndex = 0
        End If
    End Sub

    Private Sub txtJostejoo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJostejoo.TextChanged
        Dim Ajza As String() = Nothing
        Dim item As String = Nothing
        lblBarchasb.Text = Nothing
        lblGerdAvarandeh.Text = Nothing
        lblNamKetab.Text = Nothing
        llblManba.Text = Nothing
        ' The list is refilled from the index rather than from the files, so searching never reads
        ' the disk.
        lstKetab.Items.Clear()
        If txtJostejoo.Text = "" Then
            For i As Integer = 0 To txtJostejoo.AutoCompleteCustomSource.Count - 1
                item = txtJostejoo.AutoCompleteCustomSource.Item(i).ToString
                Ajza = Split(item, "|")
                lstKetab.Items.Add(Ajza(1))
            Next
            lblTedadKetab.Text = lstKetab.Items.Count
            Exit Sub
        End If

        For i As Integer = 0 To txtJostejoo.AutoCompleteCustomSource.Count - 1
            item = txtJostejoo.AutoCompleteCustomSource.Item(i).ToString
            ' The case-insensitive search runs over the whole entry, so a typed text can match the
            ' file name, the title or the tag. For example, "ost" is found at position 2 in
            ' "Rostam|...", and any nonzero position counts as a match.
            If InStr(1, item, txtJostejoo.Text, vbTextCompare) Then
                Ajza = Split(item, "|")
                lstKetab.Items.Add(Ajza(1))
            End If
        Next
        lblTedadKetab.Text = lstKetab.Items.Count
    End Sub

    Private Sub lstVGhafaseh_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstVGhafaseh.KeyDown
        ' The selected item's group tells which star setting holds it, and the stored string is
        ' rebuilt as "Tag|Text", the same form ChidanKetabDarGhafaseh split it from.
        If e.KeyCode = Keys.Delete And lstVGhafaseh.SelectedIndices.Count > 0 Then
            Dim GrupName As String = lstVGhafaseh.SelectedItems.Item(0).Group.Name

            If GrupName = lstVGhafaseh.Groups(0).Name Then
                Dim i As Integer = My.Settings.Ketab3Setareh.IndexOf((lstVGhafaseh.SelectedItems(0).Tag & "|" & lstVGhafaseh.SelectedItems(0).Text))
                My.Settings.Ketab3Setareh.RemoveAt(i)
                My.Settings.Save()

            ElseIf GrupName = lstVGhafaseh.Groups(1).Name Then
                Dim i As Integer = My.Settings.Ketab2Setareh.IndexOf((lstVGhafaseh.SelectedItems(0).Tag & "|" & lstVGhafaseh.SelectedItems(0).Text))
                My.Settings.Ketab2Setareh.RemoveAt(i)
                My.Settings.Save()

            ElseIf GrupName = lstVGhafaseh.Groups(2).Name Then
                Dim i As Integer = My.Settings.Ketab1Setareh.IndexOf((lstVGhafaseh.SelectedItems(0).Tag & "|" & lstVGhafaseh.SelectedItems(0).Text))
                My.Settings.Ketab1Setareh.RemoveAt(i)
                My.Settings.Save()
            End If
            ' After the entry is removed and settings are saved, the view is rebuilt from settings
            ' so it matches what was stored.
            ChidanKetabDarGhafaseh()
        End If

        If e.KeyCode = Keys.Enter And lstVGhafaseh.SelectedIndices.Count > 0 Then
            ' Enter opens the story through the file name kept in Tag, just as double-click does.
            RaiseEvent DastanakEntekhabShod(lstVGhafaseh.SelectedItems(0).Tag, txtJostejoo.AutoCompleteCustomSource)
        End If
    End Sub

    Private Sub lstVGhafaseh_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVGhafaseh.MouseDoubleClick
        If lstVGhafaseh.SelectedIndices.Count > 0 Then _
        RaiseEvent DastanakEntekhabShod(lstVGhafaseh.SelectedItems(0).Tag, txtJostejoo.AutoCompleteCustomSource)
    End Sub

    Private Sub lstVGhafaseh_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVGhafaseh.SelectedIndexChanged
        If lstVGhafaseh.SelectedIndices.Count <= 0 Then Exit Sub
        ' Saved entries keep only the name and title, so the tag is read from the XML file
        ' together with the author and source.
        Dim NamLatinKetab As String = lstVGhafaseh.SelectedItems(0).Tag
        lblNamKetab.Text = lstVGhafaseh.SelectedItems(0).Text
        ReadXML.openXml(MahlNasbBarnameh & "\KetabKhaneh\" & NamLatinKetab & ".xml")
        lblGerdAvarandeh.Text = ReadXML.ReadNode(("/" & NamLatinKetab) & "/Gerdavarandeh")
        lblBarchasb.Text = ReadXML.ReadNode(("/" & NamLatinKetab) & "/BarChasb")
        llblManba.Text = ReadXML.ReadNode(("/" & NamLatinKetab) & "/Manba")
    End Sub
End Class
