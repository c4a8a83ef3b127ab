' Builds a list of books and tests that are offered in the LastSSL.xml manifest but are not yet
' present as .xml files in the KetabKhaneh or Test folders, then downloads the checked ones one at
' a time. AmadehSaziFilehyGhabelDownload fills lstUpdate, and btnDaryaft_Click starts tmrDaryfat.
' Each tick that finds BackgroundWorker1 idle loads the first checked item into the shared fields
' AddressFile, MahlZakhirehFile, Hajm and ShomarehFileDownload, then starts the worker.
' RunWorkerCompleted removes the finished item and stops the timer once nothing checked remains.
' Laghv carries a cancel or failure from btnLaghv_Click and RunWorkerCompleted into that final
' check.
Imports System.Collections.ObjectModel
Public Class BeRoozResan
    Private searchResults As ReadOnlyCollection(Of String)
    Dim Laghv As Boolean = False
    Dim AddressFile As String = Nothing
    Dim MahlZakhirehFile As String = Nothing
    Dim Hajm As Integer = 0
    Dim ShomarehFileDownload As Integer = -1
    ''' <summary>
    ''' Returns each folder's top-level .xml names as one string of quoted, comma-ended names, or
    ''' Nothing for a folder with no matches. For example, "...\KetabKhaneh\story1.xml" loses its
    ''' last four characters and adds "'story1',". Because each name is wrapped in quotes, InStr on
    ''' "'story'," cannot match inside "'story1',".
    ''' </summary>
    Private Sub GerftanFilehayMovjood(ByRef NamKetabhayMojod As String, ByRef NamAzmoonhayMojod As String)
        Dim FileSplited() As String
        Dim NamFile As String

        Me.searchResults = My.Computer.FileSystem.GetFiles(MotghayrhayEshteraky.MahlNasbBarnameh & "\KetabKhaneh", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
        If searchResults Is Nothing Or searchResults.Count < 1 Then
            NamKetabhayMojod = Nothing
        Else
            For Each Result As String In searchResults
                FileSplited = Split(Result.Replace("/", "\"), "\")
                NamFile = Mid(FileSplited(UBound(FileSplited)), 1, Len(FileSplited(UBound(FileSplited))) - 4)
                NamKetabhayMojod &= "'" & NamFile & "',"
            Next
            FileSplited = Nothing
        End If
        Me.searchResults = My.Computer.FileSystem.GetFiles(MotghayrhayEshteraky.MahlNasbBarnameh & "\Test", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
        If searchResults Is Nothing Or searchResults.Count < 1 Then
            NamAzmoonhayMojod = Nothing
        Else
            For Each Result As String In searchResults
                FileSplited = Split(Result.Replace("/", "\"), "\")
                NamFile = Mid(FileSplited(UBound(FileSplited)), 1, Len(FileSplited(UBound(FileSplited))) - 4)
                NamAzmoonhayMojod &= "'" & NamFile & "',"
            Next
            FileSplited = Nothing
        End If
    End Sub
    ''' <summary>
    ''' True only when Poosheh\Nam.xml resolves to a file directly inside Poosheh. A name such as
    ''' "..\x" resolves to the parent folder and gives False. Any exception from GetFullPath, such
    ''' as one caused by invalid characters, also gives False.
    ''' </summary>
    Private Function DarPoosheh(ByVal Poosheh As String, ByVal Nam As String) As Boolean
        Try
            Dim MasirPoosheh As String = IO.Path.GetFullPath(Poosheh).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar)
            Dim MasirFile As String = IO.Path.GetFullPath(Poosheh & "\" & Nam & ".xml")
            Return String.Equals(IO.Path.GetDirectoryName(MasirFile), MasirPoosheh, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Sub AmadehSaziFilehyGhabelDownload()
        Try
            ' If the manifest cannot be opened, the message is shown and the list is left as it
            ' was, because it has not been cleared yet.
            ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\LastSSL.xml")
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        lblEtlaatFileDaryafty.Text = "بروزرسانی های مورد نظر را انتخاب کنید ."
        ProgressBar2.Value = ProgressBar2.Minimum
        lstUpdate.Items.Clear()
        Dim NamKetabhayMojod, NamAzmoonhayMojod As String
        Dim tedadKetabhayFehrest, tedadAzmoonhayFehrest As Integer
        Dim ketabTaze, Azmoontaze As String
        NamKetabhayMojod = Nothing

        NamAzmoonhayMojod = Nothing
        GerftanFilehayMovjood(NamKetabhayMojod, NamAzmoonhayMojod)
        ketabTaze = Nothing

        'cheking ketab file
        tedadKetabhayFehrest = ReadXML.ReadNode("/LastSSL/Ketab/Info/Tedad")
        For H = 1 To tedadKetabhayFehrest
            ketabTaze = ReadXML.ReadNode("/LastSSL/Ketab/Ketab" & H & "/NamLatin")
            If InStr(NamKetabhayMojod, "'" & ketabTaze & "',") = 0 AndAlso DarPoosheh(MotghayrhayEshteraky.MahlNasbBarnameh & "\KetabKhaneh", ketabTaze) Then
                Dim lvi As New ListViewItem(ReadXML.ReadNode("/LastSSL/Ketab/Ketab" & H & "/NamFarsi"), lstUpdate.Groups(0))
                lvi.SubItems.Add(ReadXML.ReadNode("/LastSSL/Ketab/Ketab" & H & "/Size"))
                ' Tag holds "Farsi name,Latin name,link,size". tmrDaryfat_Tick splits it on commas and
                ' reads indices 0 to 3, so a comma inside any field shifts those indices.
                lvi.Tag = lvi.Text & "," & ketabTaze & "," & ReadXML.ReadNode("/LastSSL/Ketab/Ketab" & H & "/Link") & "," & ReadXML.ReadNode("/LastSSL/Ketab/Ketab" & H & "/Size")
                lstUpdate.Items.AddRange(New ListViewItem() {lvi})
            End If
        Next
        lstUpdate.Groups(0).Header = "داستان کوتاه(" & lstUpdate.Groups(0).Items.Count & ")"
        'checking azmoon files
        ketabTaze = Nothing
        tedadKetabhayFehrest = 0
        Azmoontaze = Nothing
        tedadAzmoonhayFehrest = ReadXML.ReadNode("/LastSSL/Azmoon/Info/Tedad")
        For H = 1 To tedadAzmoonhayFehrest
            Azmoontaze = ReadXML.ReadNode("/LastSSL/Azmoon/Azmoon" & H & "/NamLatin")
            If InStr(NamAzmoonhayMojod, "'" & Azmoontaze & "',") = 0 AndAlso DarPoosheh(MotghayrhayEshteraky.MahlNasbBarnameh & "\Test", Azmoontaze) Then
                Dim lvi As New ListViewItem(ReadXML.ReadNode("/LastSSL/Azmoon/Azmoon" & H & "/NamFarsi"), lstUpdate.Groups(1))
                lvi.SubItems.Add(ReadXML.ReadNode("/LastSSL/Azmoon/Azmoon" & H & "/Size"))
                lvi.Tag = lvi.Text & "," & Azmoontaze & "," & ReadXML.ReadNode("/LastSSL/Azmoon/Azmoon" & H & "/Link") & "," & ReadXML.ReadNode("/LastSSL/Azmoon/Azmoon" & H & "/Size")
                lstUpdate.Items.AddRange(New ListViewItem() {lvi})
            End If
        Next
        lstUpdate.Groups(1).Header = "آزمون های روانشناسی(" & lstUpdate.Groups(1).Items.Count & ")"
        Azmoontaze = Nothing
        tedadAzmoonhayFehrest = 0
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' If the target file already exists, the worker ends with no error, so RunWorkerCompleted
        ' removes the item as though it had been downloaded.
        If My.Computer.FileSystem.FileExists(MahlZakhirehFile) = True Then
            Exit Sub
        Else
            ' A download error reaches RunWorkerCompleted in e.Error.
            My.Computer.Network.DownloadFile(AddressFile, MahlZakhirehFile)
        End If
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            ' The bar value is the file length divided by 1000, on the same scale as the manifest
            ' Size. A value above Maximum throws, and the exception is swallowed here.
            ProgressBar2.Value = CInt(My.Computer.FileSystem.GetFileInfo(MahlZakhirehFile).Length / 1000)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar2.Value = ProgressBar2.Maximum
        ' A failed download keeps its item and, as a cancel does, stops the rest.
        If e.Error IsNot Nothing Then Laghv = True
        ' A successful download removes its row. This shifts later indices, but the next tick
        ' rescans from index 0, so the next checked item becomes the first one found.
        If ShomarehFileDownload <> -1 AndAlso e.Error Is Nothing Then
            lstUpdate.Items.RemoveAt(ShomarehFileDownload)
            lstUpdate.Groups(0).Header = "داستان کوتاه(" & lstUpdate.Groups(0).Items.Count & ")"
            lstUpdate.Groups(1).Header = "آزمون های روانشناسی(" & lstUpdate.Groups(1).Items.Count & ")"
            lstUpdate.Refresh()
        End If
        ' Counts pending checked items, stopping at two. When Laghv is set the count stays 0, so
        ' the block below resets the UI and stops the timer, which keeps further downloads from
        ' starting.
        Dim tedadchecked As Integer = 0
        For H As Integer = 0 To lstUpdate.Items.Count - 1
            If lstUpdate.Items(H).Checked = True And Laghv = False Then
                tedadchecked += 1
                If tedadchecked > 1 Then Exit For
            End If
        Next
        ' With one item left, cancelling is turned off.
        If tedadchecked = 1 Then btnLaghv.Enabled = False
        If tedadchecked = 0 Then
            tmrDaryfat.Enabled = False
            lblEtlaatFileDaryafty.Text = "دریافت بروز رسانی های انتخاب شده به پایان رسید . "
            lstUpdate.Enabled = True
            btnLaghv.Enabled = False
            btnDaryaft.Enabled = True
        End If
        If e.Error IsNot Nothing Then lblEtlaatFileDaryafty.Text = "از برقراری ارتباط خود اطمینان حاصل کنید . مجددا سعی نمایید ..."
    End Sub

    Private Sub tmrDaryfat_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDaryfat.Tick
        ' While a download runs, the tick only refreshes progress. RunWorkerAsync is reached only
        ' when the worker is idle, which avoids the exception it throws when called while busy.
        If BackgroundWorker1.IsBusy Then
            Try
                ProgressBar2.Value = CInt(My.Computer.FileSystem.GetFileInfo(MahlZakhirehFile).Length / 1000)
            Catch ex As Exception
            End Try
        Else
            lblEtlaatFileDaryafty.Text = Nothing
            Hajm = 0
            Dim AddFileSplit() As String
            Dim AzmoonFileSplite() As String
            ' Only the first checked item is started. Exit For leaves the rest for later ticks.
            For H = 0 To lstUpdate.Items.Count - 1
                If lstUpdate.Items(H).Checked = True Then
                    Select Case lstUpdate.Items(H).Group.Tag
                        Case "Ketab"
                            AddFileSplit = Split(lstUpdate.Items(H).Tag, ",")
                            AddressFile = AddFileSplit(2)
                            ' The Tag fields are Farsi name, Latin name, link and size. Hajm is
                            ' size plus 1, so a Size of "250" gives Maximum 251. A 120500-byte
                            ' partial file then shows CInt(120.5), which is 120.
                            Hajm = CInt(AddFileSplit(3)) + 1
                            MahlZakhirehFile = MotghayrhayEshteraky.MahlNasbBarnameh & "\KetabKhaneh\" & AddFileSplit(1) & ".xml"
                            lblEtlaatFileDaryafty.Text = "در حال دریافت کتاب " & AddFileSplit(0)
                        Case "Azmoon"
                            AzmoonFileSplite = Split(lstUpdate.Items(H).Tag, ",")
                            AddressFile = AzmoonFileSplite(2)
                            Hajm = CInt(AzmoonFileSplite(3)) + 1
                            MahlZakhirehFile = MotghayrhayEshteraky.MahlNasbBarnameh & "\Test\" & AzmoonFileSplite(1) & ".xml"
                            lblEtlaatFileDaryafty.Text = "در حال دریافت آزمون " & AzmoonFileSplite(0)
                    End Select
                    ' RunWorkerCompleted uses this index to remove the row after a successful
                    ' download.
                    ShomarehFileDownload = H
                    ProgressBar2.Maximum = Hajm
                    ProgressBar2.Value = 0
                    BackgroundWorker1.RunWorkerAsync()
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub btnDaryaft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaryaft.Click
        ' Clears any earlier cancel or failure so that RunWorkerCompleted counts checked items
        ' again.
        Laghv = False
        Dim tedadchecked As Integer = 0
        For H As Integer = 0 To lstUpdate.Items.Count - 1
            If lstUpdate.Items(H).Checked = True Then
                tedadchecked += 1
                If tedadchecked > 1 Then Exit For
            End If
        Next
        ' With nothing checked, nothing starts. Cancel is enabled only when more than one item is
        ' queued.
        If tedadchecked = 0 Then
            Exit Sub
        ElseIf tedadchecked = 1 Then
            btnLaghv.Enabled = False
        Else
            btnLaghv.Enabled = True
        End If

        btnDaryaft.Enabled = False
        lstUpdate.Enabled = False
        ProgressBar2.Visible = True
        ' The first tick finds the worker idle and starts the first checked item.
        tmrDaryfat.Enabled = True
    End Sub

    Private Sub btnLaghv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaghv.Click
        btnLaghv.Enabled = False
        ' Lets pending window messages run before the timer is stopped.
        Application.DoEvents()
        tmrDaryfat.Enabled = False
        btnDaryaft.Enabled = True
        lstUpdate.Enabled = True
        ' Setting Laghv makes the pending RunWorkerCompleted count no checked items, so the UI
        ' ends in the finished state.
        BackgroundWorker1.CancelAsync()
        Laghv = True
    End Sub
End Class
