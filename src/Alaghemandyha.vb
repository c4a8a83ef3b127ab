''' <summary>
''' A favourites picker that lists saved articles from a settings string collection, where each
''' entry is pipe-separated as file name, article number, title and category. AmadehSazi puts the
''' titles into the combo's items and the full entries into its autocomplete source, and that source
''' then serves as the lookup table for filtering, deletion and selection. Typing filters the titles
''' by substring. Enter on a selected item, or a double click, raises MaghalehEntekhabShod with the
''' matching entry's fields. JostejooKardan is set by key presses and cleared by clicks, the Down
''' arrow and selection changes, and it decides whether a text change refilters the list.
''' </summary>
Public Class Alaghemandyha
  Public Event MaghalehEntekhabShod(ByVal NamFile As String, ByVal ShomarehMaghaleh As String, ByVal OnvanMaghaleh As String, ByVal TabaghehBandy As String)

  Public NamFileXML As String = Nothing
  Private JostejooKardan As Boolean = True
  Private _LastMouseClickTime As Date = Date.Now

  Public Sub AmadehSazi()
    ' With no saved entries the box is emptied and the whole control is disabled.
    If My.Settings.AlaghehMandyha.Count = 0 Then
      cboJostejoo.Text = Nothing
      cboJostejoo.Items.Clear()
      Me.Enabled = False
    Else
      Me.Enabled = True

      cboJostejoo.Text = Nothing
      cboJostejoo.Items.Clear()
      cboJostejoo.AutoCompleteCustomSource.Clear()

      Try
        Dim tmpNameValue() As String = Nothing
        Dim tmpItem As String = Nothing
        ' Each entry needs at least three fields, so "a.xml|12|Title|Cat" adds "Title". A shorter
        ' entry throws, the message is shown, and only the entries before it are loaded.
        For Eidx As Integer = 0 To My.Settings.AlaghehMandyha.Count - 1
          tmpItem = My.Settings.AlaghehMandyha.Item(Eidx)
          tmpNameValue = Split(tmpItem, "|")
          cboJostejoo.Items.Add(tmpNameValue(2))
          cboJostejoo.AutoCompleteCustomSource.Add(tmpItem)
        Next Eidx
      Catch ex As Exception
        MsgBox(ex.Message)
      End Try
    End If

  End Sub
  Private Sub HazfAzAlghehMandy()
    Dim tmpItem As String = Nothing
    ' Titles are compared, so when two entries share a title only the first one found can be
    ' deleted.
    For Eidx As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
      tmpItem = cboJostejoo.AutoCompleteCustomSource.Item(Eidx).ToString
      ' The first stored entry whose title (field 2) is the box text is the one removed.
      If Split(tmpItem, "|")(2) = cboJostejoo.Text Then
        Dim Res As Integer = MessageBox.Show("آیا می خواهید مقاله " & vbCr & cboJostejoo.Text & vbCr & "را از فهرست علاقه مندی ها پاک کنید ؟", "پاک کردن", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        If Res = DialogResult.No Then
          Exit Sub
        End If
        ' The full entry is looked up again in the settings, then saved and reloaded. The Exit Sub
        ' is needed because AmadehSazi has just rebuilt the collection this loop walks.
        My.Settings.AlaghehMandyha.RemoveAt(My.Settings.AlaghehMandyha.IndexOf(tmpItem))
        My.Settings.Save()
        AmadehSazi()
        Exit Sub
      End If
    Next Eidx
  End Sub
  Private Sub cboJostejoo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.Click
    JostejooKardan = False
  End Sub

  Private Sub cboJostejoo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboJostejoo.KeyDown
    If e.KeyCode = Keys.End Then
      Exit Sub
    End If

    If e.KeyCode = Windows.Forms.Keys.Down Then
      JostejooKardan = False
    End If
  End Sub

  Private Sub cboJostejoo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboJostejoo.KeyPress
    JostejooKardan = True
    ' Moving the caret to the end keeps typed text appending; the End key this sends reaches
    ' KeyDown, which returns at once for it.
    SendKeys.Send("{End}")
    ' This acts only on Enter with an item selected. The fourth field is read, so an entry with
    ' only three fields throws here.
    If e.KeyChar = vbCr And cboJostejoo.SelectedIndex <> -1 Then
      Dim tmpItem As String = Nothing
      Dim tmpValue() As String = Nothing
      For Eidx As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
        tmpItem = cboJostejoo.AutoCompleteCustomSource.Item(Eidx).ToString
        tmpValue = Split(tmpItem, "|")
        If tmpValue(2) = cboJostejoo.Text Then
          'tmpValue(0) namfile, tmpValue(1) shomareh maghaleh
          RaiseEvent MaghalehEntekhabShod(tmpValue(0), tmpValue(1), cboJostejoo.Text, tmpValue(3))
          Exit Sub
        End If
      Next Eidx
    End If
  End Sub

  Private Sub cboJostejoo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboJostejoo.MouseClick
    JostejooKardan = False
  End Sub

  Private Sub cboJostejoo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboJostejoo.MouseDown
    ' A double click is detected by hand: two presses within the system double-click interval
    ' count as one, for example presses 300 ms apart when the interval is 500 ms.
    Dim t As TimeSpan = DateTime.Now.Subtract(_LastMouseClickTime)
    If t.TotalMilliseconds <= SystemInformation.DoubleClickTime Then
      'Double Click:
      If cboJostejoo.SelectedIndex <> -1 Then
        Dim tmpItem As String = Nothing
        Dim tmpValue() As String = Nothing
        For Eidx As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
          tmpItem = cboJostejoo.AutoCompleteCustomSource.Item(Eidx).ToString
          tmpValue = Split(tmpItem, "|")
          If tmpValue(2) = cboJostejoo.Text Then
            'tmpValue(0) namfile, tmpValue(1) shomareh maghaleh
            RaiseEvent MaghalehEntekhabShod(tmpValue(0), tmpValue(1), cboJostejoo.Text, tmpValue(3))
            Exit For
          End If
        Next Eidx
      End If
    End If
    ' The time is stored on every press, so three quick presses count as two double clicks and can
    ' raise the event twice.
    _LastMouseClickTime = DateTime.Now
  End Sub

  Private Sub cboJostejoo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.SelectedIndexChanged
    JostejooKardan = False
  End Sub

  Private Sub cboJostejoo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboJostejoo.TextChanged
    ' Mono sets SelectedIndex, then this text, then highlights the picked item; filtering now
    ' would empty the list under that index and crash.
    If cboJostejoo.SelectedIndex <> -1 AndAlso cboJostejoo.Text = CStr(cboJostejoo.SelectedItem) Then Exit Sub
    Dim Onvan As String = Nothing
    Dim tmpArr() As String = Nothing

    ' Clearing the text restores the full title list whether or not the user is typing.
    If cboJostejoo.Text = "" Then

      cboJostejoo.Items.Clear()
      For Eidx As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
        tmpArr = Split(cboJostejoo.AutoCompleteCustomSource.Item(Eidx).ToString, "|")
        'aslan be shomareh maghaleh naziaz nadarim
        Onvan = tmpArr(2)
        cboJostejoo.Items.Add(Onvan)
      Next Eidx
    End If


    ' A false flag means the text came from a click or a selection rather than typing, so the list
    ' is left unfiltered.
    If Not JostejooKardan Then
      Exit Sub
    End If

    'اگر CboJosejoo پر بود  
    If cboJostejoo.AutoCompleteCustomSource.Count <> -1 Then
      cboJostejoo.Items.Clear()
      For Eidx As Integer = 0 To cboJostejoo.AutoCompleteCustomSource.Count - 1
        tmpArr = Split(cboJostejoo.AutoCompleteCustomSource.Item(Eidx).ToString, "|")
        Onvan = tmpArr(2)
        ' InStr returns a 1-based position or 0, and a nonzero result counts as True. The Text
        ' comparison ignores case, so "net" matches "Networks" at position 1.
        If InStr(1, Onvan, cboJostejoo.Text, CompareMethod.Text) Then
          cboJostejoo.Items.Add(Onvan)
        End If
      Next Eidx
    End If
  End Sub

  Private Sub picPakKardan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPakKardan.Click
    ' Deletion needs a selected item, because HazfAzAlghehMandy matches on the box text.
    If cboJostejoo.SelectedIndex = -1 Then
      Exit Sub
    Else
      HazfAzAlghehMandy()
    End If
  End Sub

  Private Sub picPakKardan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPakKardan.MouseLeave
    ' The two images give the delete button a hover state, set on mouse move and reset on leave.
    picPakKardan.Image = My.Resources.HazfAlaghehmandy1
  End Sub

  Private Sub picPakKardan_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPakKardan.MouseMove
    picPakKardan.Image = My.Resources.HazfAlaghehmandy2
  End Sub
End Class
