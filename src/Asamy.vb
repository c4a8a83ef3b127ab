''' <summary>
''' Asamy is a form for looking up names in an XML file and showing each name's details in labels.
''' AmadehSazi and the gender handler reset the view. Choosing a letter loads that group's titles
''' into both the search combo's Items and its AutoCompleteCustomSource. Typing filters Items
''' against that custom source, which stays the full list. Selecting a title finds its position in
''' the full list to read the matching detail node.
''' </summary>
Public Class Asamy

    ''' <summary>
    ''' Serves both as the file name under the install folder and as the XML root element name.
    ''' </summary>
    Dim NamFileXml As String = "Esm"
    Dim Jensiat As String = "pesaraneh"
    ''' <summary>
    ''' Stays Nothing until a known letter label is picked, so it decides the group node in later
    ''' lookups.
    ''' </summary>
    Dim Harf As String = Nothing

    Public Sub AmadehSazi()
        Me.picPishfarzAsamy.Visible = True

        ' Setting index 0 raises cboJensiat_SelectedIndexChanged if the index changes, which
        ' repeats these resets.
        Me.cboJensiat.SelectedIndex = 0
        ' Setting -1 raises cboAlefba's handler, which exits at its guard without loading
        ' anything.
        Me.cboAlefba.SelectedIndex = -1
        Me.cboJostejoo.Items.Clear()
        Me.cboJostejoo.Text = Nothing
        Me.cboJostejoo.AutoCompleteCustomSource.Clear()
    End Sub

    Private Sub cboJensiat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJensiat.SelectedIndexChanged
        Me.picPishfarzAsamy.Visible = True
        Me.cboAlefba.SelectedIndex = -1
        Me.cboJostejoo.Items.Clear()
        Me.cboJostejoo.Text = Nothing
        Me.cboJostejoo.AutoCompleteCustomSource.Clear()
    End Sub

    Private Sub cboAlefba_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAlefba.SelectedIndexChanged

        ' Reset code elsewhere sets the index to -1, and this guard keeps those resets from
        ' loading a list.
        If Me.cboAlefba.SelectedIndex = -1 Then
            Exit Sub
        End If

        Me.cboJostejoo.Text = Nothing
        Me.cboJostejoo.Items.Clear()
        Me.cboJostejoo.AutoCompleteCustomSource.Clear()

        Me.lblNam.Text = Nothing
        Me.lblManyEsm.Text = Nothing
        Me.lblRisheh.Text = Nothing

        ' Any other index leaves Jensiat at its earlier value.
        Select Case Me.cboJensiat.SelectedIndex
            Case 0
                Jensiat = "pesaraneh"

            Case 1
                Jensiat = "dokhtaraneh"

        End Select

        ' A label not listed here leaves Harf at the previous letter.
        Select Case Me.cboAlefba.Text
            Case "شروع با آ"
                Harf = "a"
            Case "شروع با ا"
                Harf = "aa"
            Case "شروع با ب"
                Harf = "b"
            Case "شروع با پ"
                Harf = "p"
            Case "شروع با ت"
                Harf = "t"
            Case "شروع با ث"
                Harf = "c"
            Case "شروع با ج"
                Harf = "j"
            Case "شروع با چ"
                Harf = "ch"
            Case "شروع با ح"
                Harf = "h"
            Case "شروع با خ"
                Harf = "kh"
            Case "شروع با د"
                Harf = "d"
            Case "شروع با ذ"
                Harf = "z"
            Case "شروع با ر"
                Harf = "r"
            Case "شروع با ز"
                Harf = "zz"
            Case "شروع با ژ"
                Harf = "zh"

            Case "شروع با س"
                Harf = "s"
            Case "شروع با ش"
                Harf = "sh"
            Case "شروع با ص"
                Harf = "ss"
            Case "شروع با ض"
                Harf = "zzz"
            Case "شروع با ط"
                Harf = "tt"
            Case "شروع با ظ"
                Harf = "zzzz"
            Case "شروع با ع"
                Harf = "aaa"
            Case "شروع با غ"
                Harf = "gh"
            Case "شروع با ف"
                Harf = "f"
            Case "شروع با ق"
                Harf = "q"
            Case "شروع با ک"
                Harf = "k"
            Case "شروع با گ"
                Harf = "g"
            Case "شروع با ل"
                Harf = "l"
            Case "شروع با م"
                Harf = "m"
            Case "شروع با ن"
                Harf = "n"
            Case "شروع با و"
                Harf = "v"
            Case "شروع با ه"
                Harf = "hh"
            Case "شروع با ی"
                Harf = "y"
        End Select

        Try
            Dim tedad As Integer
            Dim tetle As String = Nothing

            ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\" & NamFileXml & ".xml")
            ' For daughters and letter key "b", the path is /Esm/dokhtaraneh/b/info/tedad. A count
            ' of 0 adds nothing.
            tedad = ReadXML.ReadNode("/" & NamFileXml & "/" & Jensiat & "/" & Harf & "/info/tedad")

            Dim i As Integer
            For i = 1 To tedad
                ' Entries are numbered from 1, so the third title is at
                ' /Esm/dokhtaraneh/b/b3/title.
                tetle = Trim(ReadXML.ReadNode("/" & NamFileXml & "/" & Jensiat & "/" & Harf & "/" & Harf & i & "/title"))
                Me.cboJostejoo.Items.Add(tetle)
                ' Entry i lands at position i-1 in the custom source, and the selection handler
                ' relies on that order.
                Me.cboJostejoo.AutoCompleteCustomSource.Add(tetle)
            Next

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboJostejoo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboJostejoo.KeyPress
        SendKeys.Send("{End}")
    End Sub

    Private Sub cboJostejoo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJostejoo.SelectedIndexChanged
        If Me.cboJostejoo.SelectedIndex = -1 Then Exit Sub
        If Me.picPishfarzAsamy.Visible = True Then Me.picPishfarzAsamy.Visible = False

        ' The position comes from the full custom source, not Items, because Items may be
        ' filtered. If the third title is the only one shown, IndexOf gives 2, plus 1 gives 3, and
        ' node b3 is read. A duplicate title maps to its first entry, and a missing one gives 0.
        Dim index As String = Me.cboJostejoo.AutoCompleteCustomSource.IndexOf(Me.cboJostejoo.Text) + 1

        Try
            Dim val As String()

            ' The post text is split on "/", and parts 1 and 3 are shown. With fewer than four
            ' parts the exception is swallowed after lblNam has already been set.
            val = Split(ReadXML.ReadNode("/" & NamFileXml & "/" & Jensiat & "/" & Harf & "/" & Harf & index & "//post"), "/")
            Me.lblNam.Text = Me.cboJostejoo.Text
            Me.lblManyEsm.Text = val(1)
            Me.lblRisheh.Text = val(3)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub cboJostejoo_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboJostejoo.TextUpdate
        Dim temp As String = Nothing
        Dim i As Integer

        If Me.cboJostejoo.Text = "" Then

            Me.cboJostejoo.Items.Clear()
            Me.lblNam.Text = Nothing
            Me.lblManyEsm.Text = Nothing
            Me.lblRisheh.Text = Nothing

            For i = 0 To Me.cboJostejoo.AutoCompleteCustomSource.Count - 1
                temp = Me.cboJostejoo.AutoCompleteCustomSource.Item(i).ToString()
                Me.cboJostejoo.Items.Add(temp)
            Next
        End If

        ' Count is never negative, so Items is rebuilt on every text update.
        If Me.cboJostejoo.AutoCompleteCustomSource.Count <> -1 Then
            Me.cboJostejoo.Items.Clear()
            For i = 0 To Me.cboJostejoo.AutoCompleteCustomSource.Count - 1
                temp = Me.cboJostejoo.AutoCompleteCustomSource.Item(i).ToString()
                ' The match ignores case and can occur anywhere in the title. An empty search text
                ' matches every title.
                If InStr(1, temp, Me.cboJostejoo.Text, CompareMethod.Text) Then
                    Me.cboJostejoo.Items.Add(temp)
                End If
            Next
        End If

    End Sub
End Class
