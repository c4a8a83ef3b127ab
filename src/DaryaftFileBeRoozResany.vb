''' <summary>
''' Counts the local xml files and downloads LastSSL.xml into the install folder. AmadehSazi must
''' run first: it fills the two count labels and re-enables the download button. A click runs
''' DownloadLastSSL, which raises PayanDaryaft only when the download succeeds. The back picture
''' raises BargashtClickShod and swaps its image on hover.
''' </summary>
Public Class DaryaftFileBeRoozResany

    Public Event BargashtClickShod()
    Public Event PayanDaryaft()
    Private searchResults As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

    Public Sub AmadehSazi()

        ' Only top-level files are counted. A missing folder throws straight to the caller,
        ' because this method has no handler.
        searchResults = My.Computer.FileSystem.GetFiles(MahlNasbBarnameh & "\KetabKhaneh", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
        lblTedadKetab.Text = searchResults.Count

        ' searchResults is reused for the second folder, so only the two counts survive in the
        ' labels.
        searchResults = My.Computer.FileSystem.GetFiles(MahlNasbBarnameh & "\Test", Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
        lblTedadAzmoon.Text = searchResults.Count

        ' A successful download leaves the button disabled, so calling this again is what re-arms
        ' it.
        btnDaryaftUpdate.Enabled = True
        lblInfo.Text = Nothing

    End Sub

    Private Sub DownloadLastSSL()

        Try
            Me.Cursor = Cursors.WaitCursor

            btnDaryaftUpdate.Enabled = False

            lblInfo.Text = "برنامه در حال دریافت فهرست آخرین بروزسانی کمی صبر کنید ..."

            ' DownloadFile without the overwrite flag fails when the target exists, so any old
            ' copy is removed first.
            If My.Computer.FileSystem.FileExists(MahlNasbBarnameh & "\LastSSL.xml") Then
                My.Computer.FileSystem.DeleteFile(MahlNasbBarnameh & "\LastSSL.xml")
            End If

            ' This lets the label and wait cursor repaint before the download blocks the UI
            ' thread.
            Application.DoEvents()
            My.Computer.Network.DownloadFile( _
                "http://quasatro.example/MyFiles/SSL/LastSSL.xml", MahlNasbBarnameh & "\LastSSL.xml")
            Application.DoEvents()

            Me.Cursor = Cursors.Default
            Application.DoEvents()

            RaiseEvent PayanDaryaft()
        Catch ex As Exception
            ' Any failure, whether network or file, ends here and restores the button and cursor
            ' so the user can retry.
            lblInfo.Text = "از برقراری ارتباط خود اطمینان حاصل کنید . مجددا سعی نمایید ..."
            btnDaryaftUpdate.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnDaryaftUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaryaftUpdate.Click
        DownloadLastSSL()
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
