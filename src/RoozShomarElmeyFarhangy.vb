''' <summary>
''' Shows markup read from an XML file under the install folder in the embedded browser. AmadehSazi
''' loads the file with openXml, reads one node with ReadNode and, if a src attribute appears,
''' repoints the first one to a same-named local file.
''' </summary>
Public Class RoozShomarElmeyFarhangy

#Region "-Sob"
    Public Sub AmadehSazi()


        Call openXml(MahlNasbBarnameh & "\RoozShomarElmeyVaFarhangy\RoozshomarElmeyVaFarhangy.xml")
        WebBrowser1.DocumentText = Nothing
        Dim NEshanNevisehy = ReadNode("/RoozshomarElmeyVaFarhangy/test")
        Dim i As Integer = InStr(NEshanNevisehy, "src=", CompareMethod.Text)
        If i > 0 Then
            Dim AzSrc As String = Mid(NEshanNevisehy, i)
            Dim SrcGhadim As String
            Dim Len1 As Integer = InStr(AzSrc, ".")
            ' The slice runs from src= to four characters past the first dot. For src="img/a.jpg"
            ' followed by a space, that is 16 characters; cutting after the last slash and
            ' dropping the final two characters leaves a.jpg.
            SrcGhadim = Mid(NEshanNevisehy, i, Len1 + 5)
            Dim j As Integer = InStrRev(SrcGhadim, "/")
            Dim imagem As String
            Dim AkharSrc As String = Mid(SrcGhadim, j)
            imagem = Mid(AkharSrc, 2, Len(AkharSrc) - 3)
            Len1 = Nothing
            j = Nothing
            AkharSrc = Nothing
            Dim SrcJadid As String = "src=""file:///" & MahlNasbBarnameh & "\RoozShomarElmeyVaFarhangy\" & imagem & """"
            ' Replace swaps every occurrence of SrcGhadim, not only the first.
            WebBrowser1.DocumentText = Replace(NEshanNevisehy, SrcGhadim, SrcJadid)
            AzSrc = Nothing
            SrcGhadim = Nothing
            i = Nothing
            NEshanNevisehy = Nothing
            SrcJadid = Nothing
        Else
            WebBrowser1.DocumentText = NEshanNevisehy
        End If

    End Sub

#End Region

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
End Class
