''' <summary>
''' Shows a calendar HTML snippet from XML and points its first image at the install folder.
''' </summary>
Public Class RoozShomarElmeyFarhangy

#Region "-Sob"
    Public Sub AmadehSazi()


        Call openXml(MahlNasbBarnameh & "\RoozShomarElmeyVaFarhangy\RoozshomarElmeyVaFarhangy.xml")
        WebBrowser1.DocumentText = Nothing
        Dim NEshanNevisehy = ReadNode("/RoozshomarElmeyVaFarhangy/test")
        Dim i As Integer = InStr(NEshanNevisehy, "src=", CompareMethod.Text)
        If i > 0 Then
            Dim n As String = Mid(NEshanNevisehy, i)
            Dim m As String
            Dim Len1 As Integer = InStr(n, ".")
            ' Takes from "src=" to the first "." plus 5 characters, which assumes a three-letter
            ' extension. For src="pics/a.jpg"> this gives 17 characters, ending after the closing
            ' quote.
            m = Mid(NEshanNevisehy, i, Len1 + 5)
            Dim j As Integer = InStrRev(m, "/")
            Dim imagem As String
            ' The src value must contain "/". Otherwise j is 0 and Mid throws.
            Dim x As String = Mid(m, j)
            ' Drops the leading "/" and the last two characters, so "/a.jpg"">" gives "a.jpg".
            imagem = Mid(x, 2, Len(x) - 3)
            Len1 = Nothing
            j = Nothing
            x = Nothing
            Dim K As String = "src=""file:///" & MahlNasbBarnameh & "\RoozShomarElmeyVaFarhangy\" & imagem & """"
            ' Replace swaps every occurrence of m, not only the first.
            WebBrowser1.DocumentText = Replace(NEshanNevisehy, m, K)
            n = Nothing
            m = Nothing
            i = Nothing
            NEshanNevisehy = Nothing
            K = Nothing
        Else
            WebBrowser1.DocumentText = NEshanNevisehy
        End If

    End Sub

#End Region

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
End Class
