''' <summary>
''' Holds one XML document at a time: openXml loads it and ReadNode reads from it.
''' </summary>
Module ReadXML
    Private SanadXml As New Xml.XmlDocument

    ''' <summary>
    ''' Throws when the file can't be read or parsed; the document held before then stays.
    ''' </summary>
    Public Sub openXml(ByVal MasirFile As String)
        Dim SanadTaze As New Xml.XmlDocument
        Using Jaryan As IO.Stream = IO.File.OpenRead(MasirFile)
            SanadTaze.Load(Jaryan)
        End Using
        SanadXml = SanadTaze
    End Sub

    ''' <summary>
    ''' The inner text of the first node XPath selects, or Nothing when none does.
    ''' </summary>
    Public Function ReadNode(ByVal XPath As String) As String
        Dim Gereh As Xml.XmlNode = SanadXml.SelectSingleNode(XPath)
        If Gereh Is Nothing Then Return Nothing
        Return Gereh.InnerText
    End Function
End Module
