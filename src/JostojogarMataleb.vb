''' <summary>
''' Loads titles from an XML file into a combo box and filters the list as the user types. When the
''' user confirms a title, it raises MaghalehEntekhabShod with the file name, the title's 1-based
''' number and the title itself. JostejooKardan decides whether a text change filters the list:
''' typing turns it on, while clicks, the Down key and selection changes turn it off. NamFileXML
''' must be set before AmadehSazi runs, and NoveAndazeh before Load.
''' </summary>
Public Class JostojogarMataleb

   Public Event MaghalehEntekhabShod(ByVal NamFile As String, ByVal ShomarehMaghaleh As String, ByVal OnvanMaghaleh As String)
   Public NamFileXML As String = Nothing

   ''' <summary>
   ''' When True, TextChanged narrows Items to the matching titles; when False, text changes caused
   ''' by picking an item leave the list as it is.
   ''' </summary>
   Private JostejooKardan As Boolean = True
   ''' <summary>
   ''' Starts at creation time, so a first mouse down within the system double-click time of
   ''' creation also counts as a double click.
   ''' </summary>
   Private _LastMouseClickTime As DateTime = Date.Now
   Private ValueNoveAndazeh As NoveAndazehSafheSafheh = NoveAndazehSafheSafheh.Kochak

   Public Property NoveAndazeh() As NoveAndazehSafheSafheh
      Get
         Return ValueNoveAndazeh
      End Get
      Set(ByVal value As NoveAndazehSafheSafheh)
         ValueNoveAndazeh = value
      End Set
   End Property

   Public Enum NoveAndazehSafheSafheh
      Kochak = 1
      Bozorg = 2
   End Enum

   Public Sub AmadehSazi()
      cboJostejoo.Text = Nothing
      cboJostejoo.Items.Clear()
      cboJostejoo.AutoCompleteCustomSource.Clear()
      Try
         ' The file is read from the install folder as NamFileXML plus ".xml". Any failure while
         ' opening or reading is swallowed, which can leave the list partly filled.
         ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh + "\" + NamFileXML + ".xml")
         Dim TedadeMaghalat As Integer = ReadXML.ReadNode("/" + NamFileXML + "/info/tedad")
         Dim Maghaleh As String = Nothing
         For i As Integer = 1 To TedadeMaghalat
            ' Entries are numbered from 1 under the root. For example, with NamFileXML "x" and i =
            ' 2 the path is /x/x2/title.
            Maghaleh = Trim(ReadXML.ReadNode("/" + NamFileXML + "/" + NamFileXML + CStr(i) + "/title"))
            cboJostejoo.Items.Add(Maghaleh)
            ' AutoCompleteCustomSource keeps the full title list in file order. Filtering and
            ' numbering always use it, while Items is rebuilt as a subset.
            cboJostejoo.AutoCompleteCustomSource.Add(Maghaleh)
         Next
      Catch ex As Exception
      End Try
   End Sub

   Private Sub cboJostejoo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.Click
      JostejooKardan = False
   End Sub

   Private Sub cboJostejoo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.GotFocus
   End Sub

   Private Sub cboJostejoo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboJostejoo.KeyDown
      If e.KeyCode = Keys.End Then Exit Sub
      If e.KeyCode = Keys.Down Then JostejooKardan = False
   End Sub

   Private Sub cboJostejoo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboJostejoo.KeyPress
      JostejooKardan = True
      SendKeys.Send("{End}")
      If e.KeyChar = Chr(13) And cboJostejoo.SelectedIndex <> -1 Then
         ' The number is the title's position in the full list plus one, so the third title gives
         ' 3 and matches the XML element suffix. Text missing from the list gives 0, and duplicate
         ' titles give the first match.
         RaiseEvent MaghalehEntekhabShod(NamFileXML, cboJostejoo.AutoCompleteCustomSource.IndexOf(cboJostejoo.Text) + 1, cboJostejoo.Text)
      End If
   End Sub

   Private Sub cboJostejoo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboJostejoo.MouseClick
      JostejooKardan = False
   End Sub

   Private Sub cboJostejoo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboJostejoo.MouseDown
      Dim dureh As TimeSpan = DateTime.Now.Subtract(_LastMouseClickTime)
      ' Two mouse downs closer together than the system double-click time count as a double click
      ' on the current item.
      If dureh.TotalMilliseconds <= SystemInformation.DoubleClickTime Then
         If cboJostejoo.SelectedIndex <> -1 Then
            RaiseEvent MaghalehEntekhabShod(NamFileXML, cboJostejoo.AutoCompleteCustomSource.IndexOf(cboJostejoo.Text) + 1, cboJostejoo.Text)
         End If
      End If
      _LastMouseClickTime = DateTime.Now
   End Sub

   Private Sub cboJostejoo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.SelectedIndexChanged
      JostejooKardan = False
   End Sub

   Private Sub cboJostejoo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.TextChanged
      ' Mono sets SelectedIndex, then this text, then highlights the picked item; filtering now
      ' would empty the list under that index and crash.
      If cboJostejoo.SelectedIndex <> -1 AndAlso cboJostejoo.Text = CStr(cboJostejoo.SelectedItem) Then Exit Sub
      Dim s As String = Nothing
      ' Empty text restores every title, whatever the flag says.
      If cboJostejoo.Text = "" Then
         cboJostejoo.Items.Clear()
         For i As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
            s = cboJostejoo.AutoCompleteCustomSource(i).ToString
            cboJostejoo.Items.Add(s)
         Next
      End If
      If JostejooKardan = False Then
      ElseIf cboJostejoo.AutoCompleteCustomSource.Count <> -1 Then
         ' Items keeps only the titles that contain the typed text, ignoring case. For example,
         ' "ab" keeps "Cab".
         cboJostejoo.Items.Clear()
         For i As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
            s = cboJostejoo.AutoCompleteCustomSource(i).ToString
            If InStr(1, s, cboJostejoo.Text, CompareMethod.Text) <> 0 Then cboJostejoo.Items.Add(s)
         Next
      End If
   End Sub

   Private Sub JostojogarMataleb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      ' The control and the combo box get the same size, 496×251 for Kochak and 496×330 for
      ' Bozorg.
      Select Case NoveAndazeh
         Case NoveAndazehSafheSafheh.Kochak
            Me.Size = New Size(496, 251)
            cboJostejoo.Size = New Size(496, 251)
         Case NoveAndazehSafheSafheh.Bozorg
            Me.Size = New Size(496, 330)
            cboJostejoo.Size = New Size(496, 330)
      End Select
   End Sub
End Class
