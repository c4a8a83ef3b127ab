''' <summary>
''' Takes a random entry from Hafez.xml and shows its ghazal and reading.
''' </summary>
Public Class FalnamehHafez

    Dim PakhshSedaValue As Boolean = True

    ''' <summary>
    ''' Stores the sound choice in PakhshSedaValue; PakhshSeda plays only when it and PakhshESeda
    ''' are both on.
    ''' </summary>
    Public Property SedaPakhshSahvad() As Boolean
        Get
            Return PakhshSedaValue
        End Get
        Set(ByVal value As Boolean)
            PakhshSedaValue = value
        End Set
    End Property

    ''' <summary>
    ''' Starting state: asks for an intention and shows no fortune.
    ''' </summary>
    Public Sub AmadehSazi()
        txtGhazal.Text = "نیتی در دل کنید، سپس دکمه «گرفتن فال» را بزنید."
        txtTabir.Text = ""
    End Sub

    Private Sub PakhshSeda()
        If PakhshSedaValue AndAlso PakhshESeda = True Then
            My.Computer.Audio.Play(MahlNasbBarnameh & "\Sounds\titr.wav", AudioPlayMode.Background)
        End If
    End Sub

    Private Sub btnGereftanFal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGereftanFal.Click
        PakhshSeda()
        ReadXML.openXml(MahlNasbBarnameh & "\Hafez.xml")
        ' tedad is the number of HafezN entries.
        Dim Shomareh As Integer = RandomSelect(ReadXML.ReadNode("/Hafez/info/tedad"))
        ' Lines in the file end in a bare line feed, which a TextBox does not break on.
        txtGhazal.Text = Replace(Replace(ReadXML.ReadNode("/Hafez/Hafez" & Shomareh & "/Ghazal"), vbCr, ""), vbLf, vbNewLine)
        txtTabir.Text = ReadXML.ReadNode("/Hafez/Hafez" & Shomareh & "/Tabir")
    End Sub

End Class
