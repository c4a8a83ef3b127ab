''' <summary>
''' Runs a multiple-choice questionnaire read from an XML file and maps the summed answer scores to
''' a result text. AmadehSazi opens the file, reads the question count and option mode, sizes the
''' answer arrays and shows question 1. Soal then renders any question by number, decoding each
''' option's score with mabna_dah and laying out the option controls through show_object. The
''' current question number lives in lblQuestion.Tag and is shared by Soal, the navigation methods
''' and the radio-button handlers, which write the chosen button's name and score into javabKarbar
''' and emtiazKarbar. NatijehAzmoon scores only once every question has an answer; otherwise it
''' jumps to the first unanswered one.
''' </summary>
Public Class GerftanAzmoonRavanshenasy
    Public Event BargashtClickShod()
    ''' <summary>
    ''' Number of questions, read from Info/Tedad; it is also the upper index of the answer arrays
    ''' and the point where navigation wraps around.
    ''' </summary>
    Private tedad As Byte
    ''' <summary>
    ''' Number of options for the current question; show_object lays out controls only for values 2
    ''' to 6. In variable mode Soal recounts it for each question from the Value list.
    ''' </summary>
    Private selection As Byte
    ''' <summary>
    ''' Set to 1 when Info/Selection is 0, so that each question's option count comes from its own
    ''' Value list; set to 0 when the fixed count in selection is used.
    ''' </summary>
    Private gozineha_motaghyer As Byte
    ''' <summary>
    ''' Name of the radio button picked for each question, indexed from 1; Nothing and an empty
    ''' string both compare equal to "", so either marks the question as unanswered.
    ''' </summary>
    Private javabKarbar() As String
    ''' <summary>
    ''' Score string of the picked option for each question, copied from the radio button's Tag and
    ''' summed with CByte in NatijehAzmoon.
    ''' </summary>
    Private emtiazKarbar() As String
    ''' <summary>
    ''' Full text of the current question, kept so the hover tooltip can show all of it when the
    ''' label shows a cut version.
    ''' </summary>
    Private matn_soal As String
    ''' <summary>
    ''' Number of characters of option text a label shows before the text is cut and marked with
    ''' [...]. show_object sets it from the option count (200, 160 or 80), and the tooltip helper
    ''' uses the same threshold.
    ''' </summary>
    Private lenGozineh As Integer = 200
    ''' <summary>
    ''' Test name, used both as the XML file name and as the root element of every node path.
    ''' </summary>
    Private NamLatinAzmoon As String = Nothing

    ''' <summary>
    ''' Decodes a score token: it drops the last two characters, reads the remaining digits in base
    ''' mabna with the leftmost digit least significant, divides by mabna and returns the quotient
    ''' as a string. Example with mabna 4 and a token whose first two characters are 0 and 2: 0*1 +
    ''' 2*4 = 8, and 8/4 gives "2". The third parameter is overwritten before it is returned, so its
    ''' incoming value never affects the result. A token shorter than two characters makes Mid
    ''' raise, and a non-digit makes CInt raise.
    ''' </summary>
    Function mabna_dah(ByVal add As String, ByVal mabna As Long, ByVal khoroji As String)
        add = Mid(add, 1, Len(add) - 2)
        add = StrReverse(add)
        Dim a, valMabna, khorojiMabna As Integer
        khorojiMabna = 0
        For a = 1 To Len(add)
            ' Reversing again here cancels the earlier reversal, so position a counts digits from
            ' the left of the stripped token.
            valMabna = CInt(Mid(StrReverse(add), a, 1))
            ' mabna ^ (a - 1) is a Double, and the sum is rounded back to Integer when it is
            ' assigned.
            khorojiMabna = khorojiMabna + (mabna ^ (a - 1)) * valMabna
        Next a
        ' / returns a Double, so a sum that is not a multiple of the base keeps its fraction; for
        ' example 3/4 comes back as "0.75".
        khoroji = khorojiMabna / mabna
        Return khoroji
    End Function

    ''' <summary>
    ''' Positions and reveals the first selection radio buttons and their labels in one column. The
    ''' spacing gets tighter and the labels shorter as the count grows: 64 px steps for 2 or 3
    ''' options, 48 for 4, about 38 for 5 and 31 for 6. lenGozineh is set to match. A count outside
    ''' 2 to 6 changes nothing and keeps the previous layout and lenGozineh.
    ''' </summary>
    Private Sub show_object()
        Select Case selection
            ' Two options reuse the three-option positions; the third button and label are moved
            ' but stay hidden.
            Case 2
                rBtn1.Visible = True
                rBtn2.Visible = True
                lblJavab1.Visible = True
                lblJavab2.Visible = True
                rBtn1.Location = New System.Drawing.Point(467, 69)
                rBtn2.Location = New System.Drawing.Point(467, 133)
                rBtn3.Location = New System.Drawing.Point(467, 197)
                lblJavab1.Location = New System.Drawing.Point(15, 73)
                lblJavab2.Location = New System.Drawing.Point(15, 137)
                lblJavab3.Location = New System.Drawing.Point(15, 201)
                Dim ertefa As Integer = 60
                lblJavab1.Height = ertefa
                lblJavab2.Height = ertefa
                lblJavab3.Height = ertefa
                lenGozineh = 200

            Case 3
                rBtn1.Visible = True
                rBtn2.Visible = True
                rBtn3.Visible = True
                lblJavab1.Visible = True
                lblJavab2.Visible = True
                lblJavab3.Visible = True
                rBtn1.Location = New System.Drawing.Point(467, 69)
                rBtn2.Location = New System.Drawing.Point(467, 133)
                rBtn3.Location = New System.Drawing.Point(467, 197)
                lblJavab1.Location = New System.Drawing.Point(15, 73)
                lblJavab2.Location = New System.Drawing.Point(15, 137)
                lblJavab3.Location = New System.Drawing.Point(15, 201)
                Dim ertefa As Integer = 60
                lblJavab1.Height = ertefa
                lblJavab2.Height = ertefa
                lblJavab3.Height = ertefa
                lenGozineh = 200

            Case 4
                rBtn1.Visible = True
                rBtn2.Visible = True
                rBtn3.Visible = True
                rBtn4.Visible = True
                lblJavab1.Visible = True
                lblJavab2.Visible = True
                lblJavab3.Visible = True
                lblJavab4.Visible = True
                rBtn1.Location = New System.Drawing.Point(467, 69)
                rBtn2.Location = New System.Drawing.Point(467, 117)
                rBtn3.Location = New System.Drawing.Point(467, 165)
                rBtn4.Location = New System.Drawing.Point(467, 213)
                lblJavab1.Location = New System.Drawing.Point(15, 73)
                lblJavab2.Location = New System.Drawing.Point(15, 121)
                lblJavab3.Location = New System.Drawing.Point(15, 169)
                lblJavab4.Location = New System.Drawing.Point(15, 217)
                Dim ertefa As Integer = 44
                lblJavab1.Height = ertefa
                lblJavab2.Height = ertefa
                lblJavab3.Height = ertefa
                lblJavab4.Height = ertefa
                lenGozineh = 160

            Case 5
                rBtn1.Visible = True
                rBtn2.Visible = True
                rBtn3.Visible = True
                rBtn4.Visible = True
                rBtn5.Visible = True
                lblJavab1.Visible = True
                lblJavab2.Visible = True
                lblJavab3.Visible = True
                lblJavab4.Visible = True
                lblJavab5.Visible = True
                rBtn1.Location = New System.Drawing.Point(467, 69)
                rBtn2.Location = New System.Drawing.Point(467, 107)
                rBtn3.Location = New System.Drawing.Point(467, 145)
                rBtn4.Location = New System.Drawing.Point(467, 183)
                rBtn5.Location = New System.Drawing.Point(467, 221)
                lblJavab1.Location = New System.Drawing.Point(15, 73)
                lblJavab2.Location = New System.Drawing.Point(15, 110)
                lblJavab3.Location = New System.Drawing.Point(15, 149)
                lblJavab4.Location = New System.Drawing.Point(15, 187)
                lblJavab5.Location = New System.Drawing.Point(15, 225)
                Dim ertefa As Integer = 25
                lblJavab1.Height = ertefa
                lblJavab2.Height = ertefa
                lblJavab3.Height = ertefa
                lblJavab4.Height = ertefa
                lblJavab5.Height = ertefa
                lblJavab6.Height = ertefa
                lenGozineh = 80

            Case 6
                rBtn1.Visible = True
                rBtn2.Visible = True
                rBtn3.Visible = True
                rBtn4.Visible = True
                rBtn5.Visible = True
                rBtn6.Visible = True
                lblJavab1.Visible = True
                lblJavab2.Visible = True
                lblJavab3.Visible = True
                lblJavab4.Visible = True
                lblJavab5.Visible = True
                lblJavab6.Visible = True
                rBtn1.Location = New System.Drawing.Point(467, 69)
                rBtn2.Location = New System.Drawing.Point(467, 100)
                rBtn3.Location = New System.Drawing.Point(467, 131)
                rBtn4.Location = New System.Drawing.Point(467, 162)
                rBtn5.Location = New System.Drawing.Point(467, 193)
                rBtn6.Location = New System.Drawing.Point(467, 224)
                lblJavab1.Location = New System.Drawing.Point(15, 73)
                lblJavab2.Location = New System.Drawing.Point(15, 104)
                lblJavab3.Location = New System.Drawing.Point(15, 135)
                lblJavab4.Location = New System.Drawing.Point(15, 166)
                lblJavab5.Location = New System.Drawing.Point(15, 197)
                lblJavab6.Location = New System.Drawing.Point(15, 228)
                Dim ertefa As Integer = 25
                lblJavab1.Height = ertefa
                lblJavab2.Height = ertefa
                lblJavab3.Height = ertefa
                lblJavab4.Height = ertefa
                lblJavab5.Height = ertefa
                lblJavab6.Height = ertefa
                lenGozineh = 80
        End Select
    End Sub

    ''' <summary>
    ''' Attaches a tooltip with the option's full text, taken from lbl.Tag, only when that text is
    ''' longer than lenGozineh, that is, when the label shows a cut version. The text is broken into
    ''' lines of 100 characters: 250 characters give e = 1, 101 and 201, which produce lines of 100,
    ''' 100 and 50 characters. The tooltip title carries the option number passed in shomareh.
    ''' </summary>
    Private Sub BarresyBarayToolTip(ByVal lbl As Label, ByVal shomareh As String)
        Dim tolMatn, e As Integer
        Dim full_matn As String = Nothing
        tolMatn = Len(lbl.Tag)

        If tolMatn > lenGozineh Then
            For e = 1 To tolMatn Step 100
                If e = 1 Then
                    full_matn = Mid(lbl.Tag, e, 100)
                Else
                    full_matn = full_matn + vbCrLf + Mid(lbl.Tag, e, 100)
                End If
            Next
            ToolTip1.ToolTipTitle = "گزینه ی " + shomareh
            ToolTip1.SetToolTip(lbl, full_matn)
        End If
    End Sub

    ''' <summary>
    ''' Must run before any navigation or answering, because it creates the arrays those methods
    ''' index. It opens the install path's Test\&lt;name&gt;.xml through ReadXML, loads the option
    ''' mode, the question count and the title, and resets navigation to question 1. The arrays are
    ''' re-created without Preserve, so calling it again starts a fresh attempt with no answers
    ''' kept.
    ''' </summary>
    Public Sub AmadehSazi(ByVal NamFileAzmoon As Object)
        Panel1Soalat.Visible = True
        Panel1Soalat.BringToFront()
        picBargashtBeSafheyGhabl.BringToFront()
        PanelNatijehAzmoon.Visible = False
        PanelNatijehAzmoon.SendToBack()
        NamLatinAzmoon = NamFileAzmoon
        ReadXML.openXml(MotghayrhayEshteraky.MahlNasbBarnameh & "\Test\" & NamLatinAzmoon & ".xml")
        selection = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Info/Selection")
        ' selection is a Byte, so this test compares numerically; a value of 0 switches to
        ' per-question option counts.
        If selection = "0" Then
            gozineha_motaghyer = 1
        Else
            gozineha_motaghyer = 0
        End If
        tedad = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Info/Tedad")
        lblQuiz.Text = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Info/Name")
        lblQuiz.Tag = 0
        ' lblQuestion.Tag holds the current question number, which Soal, the navigation methods
        ' and the answer handlers all read.
        lblQuestion.Tag = 1
        ' The arrays run from 0 to tedad; only indices 1 to tedad are used, matching the 1-based
        ' question numbers.
        ReDim javabKarbar(tedad)
        ReDim emtiazKarbar(tedad)
        Soal(lblQuestion.Tag)
    End Sub

    ''' <summary>
    ''' Renders question shomareh: it resets all six option controls and shows the question text. It
    ''' then decodes each option's score into that radio button's Tag, fills the labels from the
    ''' S1..Sn nodes, and re-checks the button chosen earlier for this question, if any.
    ''' </summary>
    Private Sub Soal(ByVal shomareh As Byte)
        lblQuiz.Visible = True
        lblSoalChandom.Text = shomareh & "/" & tedad
        Dim selection_jadid As Byte
        Dim valueArray() As String
        Dim Rtn As RadioButton
        Dim lbl As Label
        Dim lbltag As String
        If gozineha_motaghyer = "1" Then
            ' In variable mode the option count is the number of comma-separated entries; for
            ' example, three entries give a UBound of 2 and therefore 3 options.
            valueArray = Split(ReadXML.ReadNode("/" & NamLatinAzmoon & "/" & NamLatinAzmoon & shomareh & "/Value"), ",")
            selection = UBound(valueArray) + 1
        End If
        ' Buttons are hidden before they are unchecked. Their CheckedChanged handlers exit while a
        ' button is hidden, so these resets are not recorded as answers.
        rBtn1.Visible = False
        rBtn2.Visible = False
        rBtn3.Visible = False
        rBtn4.Visible = False
        rBtn5.Visible = False
        rBtn6.Visible = False
        rBtn1.Checked = False
        rBtn2.Checked = False
        rBtn3.Checked = False
        rBtn4.Checked = False
        rBtn5.Checked = False
        rBtn6.Checked = False

        lblJavab1.Visible = False
        lblJavab2.Visible = False
        lblJavab3.Visible = False
        lblJavab4.Visible = False
        lblJavab5.Visible = False
        lblJavab6.Visible = False
        ' Clears tooltips left over from the previous question, so texts that are now short do not
        ' keep an old tooltip.
        ToolTip1.RemoveAll()

        lblQuestion.Visible = True
        matn_soal = ReadXML.ReadNode("/" & NamLatinAzmoon & "/" & NamLatinAzmoon & shomareh & "/Question")
        ' A long question shows 240 characters followed by [...]; lblQuestion_MouseEnter later
        ' replaces this tooltip with a version broken into lines.
        If Len(matn_soal) > 240 Then
            lblQuestion.Text = Mid(matn_soal, 1, 240) + "[...]"
            ToolTip1.SetToolTip(lblQuestion, matn_soal)
            lblQuiz.Text = lblQuestion.Tag & "."
        Else
            lblQuestion.Text = ReadXML.ReadNode("/" & NamLatinAzmoon & "/" & NamLatinAzmoon & shomareh & "/Question")
            lblQuiz.Text = lblQuestion.Tag & "."
        End If
        Dim valueArray_javab() As String
        Dim emtiazRamzi() As String
        Dim emtiaz As String = Nothing
        Dim javab As String = Nothing
        ' This list needs at least selection entries; otherwise emtiazRamzi(selection_jadid) below
        ' is out of range.
        emtiazRamzi = Split(ReadXML.ReadNode("//" & NamLatinAzmoon & "//" & NamLatinAzmoon & shomareh & "//Value"), ",")
        ' Each entry is decoded using the option count as the base, and the results are joined
        ' back into a comma list that lines up with options 1 to selection.
        For selection_jadid = 0 To selection - 1
            If selection_jadid = 0 Then
                javab = mabna_dah(emtiazRamzi(selection_jadid), selection, emtiaz)
            Else
                javab = javab & "," & mabna_dah(emtiazRamzi(selection_jadid), selection, emtiaz)
            End If
        Next selection_jadid

        valueArray_javab = Split(javab, ",")
        lbltag = Nothing
        Rtn = New RadioButton()
        lbl = New Label()
        ' show_object must run before the loop, because the loop cuts option text using the
        ' lenGozineh value it sets.
        show_object()
        For selection_jadid = 1 To selection
            Select Case selection_jadid
                Case 1
                    Rtn = rBtn1
                    lbl = lblJavab1
                Case 2
                    Rtn = rBtn2
                    lbl = lblJavab2
                Case 3
                    Rtn = rBtn3
                    lbl = lblJavab3
                Case 4
                    Rtn = rBtn4
                    lbl = lblJavab4
                Case 5
                    Rtn = rBtn5
                    lbl = lblJavab5
                Case 6
                    Rtn = rBtn6
                    lbl = lblJavab6
            End Select
            Rtn.Visible = True
            ' The score is stored in Tag before Checked is restored below, so the CheckedChanged
            ' handler copies this question's score rather than a stale one.
            Rtn.Tag = valueArray_javab(selection_jadid - 1)
            lbltag = ReadXML.ReadNode("/" & NamLatinAzmoon & "/" & NamLatinAzmoon & shomareh & "/S" & selection_jadid)
            lbl.Tag = lbltag
            ' Option text longer than lenGozineh is cut and marked; the full text stays in lbl.Tag
            ' for BarresyBarayToolTip.
            If Len(lbltag) > lenGozineh Then
                lbl.Text = Mid(lbltag, 1, lenGozineh) + "[...]"
            Else
                lbl.Text = lbltag
            End If
            ' Restores an earlier pick by matching the stored button name; a question not yet
            ' answered leaves every button unchecked.
            If javabKarbar(lblQuestion.Tag) = "" Then
                Rtn.Checked = False
            Else
                If javabKarbar(lblQuestion.Tag) = Rtn.Name Then
                    Rtn.Checked = True
                Else
                    Rtn.Checked = False
                End If
            End If

        Next selection_jadid
        ' Lets the form repaint the new layout before control returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Moves to the next question, wrapping from the last question back to question 1. It then
    ''' checks every answer and opens the result as soon as none is empty. Because this check
    ''' follows every move, answering the last open question and pressing next goes straight to the
    ''' result.
    ''' </summary>
    Private Sub SoalBady()
        If lblQuestion.Tag = tedad Then
            lblQuestion.Tag = 1
            Soal(lblQuestion.Tag)
        Else
            lblQuestion.Tag = lblQuestion.Tag + 1
            Soal(lblQuestion.Tag)
        End If
        Dim g As Byte
        Dim sotonSoalKhali As String = ""
        For g = 1 To tedad
            If javabKarbar(g) = "" Then
                ' Unanswered numbers are joined with و as the separator, giving for example 2و5و;
                ' this method only tests whether the list is empty.
                sotonSoalKhali = sotonSoalKhali & g & "و"
            End If
        Next g
        If sotonSoalKhali = "" Then
            NatijehAzmoon()
        End If
    End Sub

    ''' <summary>
    ''' Moves to the previous question, wrapping from question 1 to the last question; it never
    ''' opens the result.
    ''' </summary>
    Private Sub SoalGhably()
        If lblQuestion.Tag = 1 Then
            lblQuestion.Tag = tedad
            Soal(lblQuestion.Tag)
        Else
            lblQuestion.Tag = lblQuestion.Tag - 1
            Soal(lblQuestion.Tag)
        End If
    End Sub

    ''' <summary>
    ''' Checks that every question is answered, then sums the per-question scores. It shows the
    ''' title and text of the first result band, from Answer1 to AnswerN, whose range contains the
    ''' sum. Otherwise it lists the unanswered questions in a message box and shows the first of
    ''' them.
    ''' </summary>
    Private Sub NatijehAzmoon()
        Dim b As Byte
        Dim sotonSoalKhali As String = ""
        For b = 1 To tedad
            If javabKarbar(b) = "" Then
                sotonSoalKhali = sotonSoalKhali & b & "و"
            End If
        Next b
        If sotonSoalKhali = "" Then
            'Read khorojie karbar
            PanelNatijehAzmoon.Visible = True
            PanelNatijehAzmoon.BringToFront()
            Dim emtiaz_khoroji_karbar As Integer
            emtiaz_khoroji_karbar = 0
            For b = 1 To tedad
                ' CByte rounds a fractional score string, so "0.75" becomes 1, and raises
                ' OverflowException for values above 255.
                emtiaz_khoroji_karbar = emtiaz_khoroji_karbar + CByte(emtiazKarbar(b))
            Next b
            Dim mabna_khorojy, emtiaz_hagh_alnatraj As String
            mabna_khorojy = Nothing
            emtiaz_hagh_alnatraj = Nothing
            Dim tedad_khorojy As Byte
            tedad_khorojy = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Answer/Tedad")
            ' The band array is 1-based like the answer arrays; each If node holds two encoded
            ' bounds separated by a hyphen.
            Dim hol_khorojy(tedad_khorojy), emtiazKhoroji() As String
            For b = 1 To tedad_khorojy
                hol_khorojy(b) = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Answer/Answer" & b & "/If")
                emtiazKhoroji = Split(hol_khorojy(b), "-")
                ' Both bounds are decoded using the band count as the base. The nested call passed
                ' as the third argument is overwritten inside mabna_dah, so it does not change the
                ' lower bound. Bands are tried in order and the first that contains the sum wins;
                ' if none matches, the result labels keep their earlier text.
                If CInt(mabna_dah(emtiazKhoroji(0), tedad_khorojy, mabna_dah(emtiazKhoroji(1), tedad_khorojy, emtiaz_hagh_alnatraj))) <= emtiaz_khoroji_karbar And emtiaz_khoroji_karbar <= CInt(mabna_dah(emtiazKhoroji(1), tedad_khorojy, emtiaz_hagh_alnatraj)) Then
                    lblOnvanNatijeh.Text = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Answer/Answer" & b & "/Title")
                    lblNatijeh.Text = ReadXML.ReadNode("/" & NamLatinAzmoon & "/Answer/Answer" & b & "/Matn")
                    Exit For
                End If
            Next b
        Else
            ' Drops the trailing separator before showing the list, so 2و5و becomes 2و5, in a
            ' right-aligned message box.
            MsgBox("لطفا به سوال " & Mid(sotonSoalKhali, 1, Len(sotonSoalKhali) - 1) & " پاسخ دهید", vbMsgBoxRight, "توجه")
            ' The first entry of the split is the lowest unanswered question number, and it
            ' becomes the current question.
            lblQuestion.Tag = Split(sotonSoalKhali, "و")(0)
            Soal(lblQuestion.Tag)
        End If
    End Sub

    ''' <summary>
    ''' Records the first option for the current question, storing its Tag as the score and its Name
    ''' as the answer. A hidden button is ignored, so the resets in Soal are not recorded. rBtn2 to
    ''' rBtn6 follow the same pattern.
    ''' </summary>
    Private Sub rBtn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn1.CheckedChanged
        If rBtn1.Visible = False Then
            Exit Sub
        End If
        emtiazKarbar(lblQuestion.Tag) = rBtn1.Tag
        javabKarbar(lblQuestion.Tag) = rBtn1.Name
        ' Moves focus from the radio button to the control itself.
        Me.Focus()
    End Sub
    Private Sub rBtn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn2.CheckedChanged
        If rBtn2.Visible = False Then
            Exit Sub
        End If
        emtiazKarbar(lblQuestion.Tag) = rBtn2.Tag
        javabKarbar(lblQuestion.Tag) = rBtn2.Name
        Me.Focus()
    End Sub

    Private Sub rBtn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn3.CheckedChanged
        If rBtn3.Visible = False Then
            Exit Sub
        End If
        emtiazKarbar(lblQuestion.Tag) = rBtn3.Tag
        javabKarbar(lblQuestion.Tag) = rBtn3.Name
        Me.Focus()
    End Sub

    Private Sub rBtn4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn4.CheckedChanged
        If rBtn4.Visible = False Then
            Exit Sub
        End If
        emtiazKarbar(lblQuestion.Tag) = rBtn4.Tag
        javabKarbar(lblQuestion.Tag) = rBtn4.Name
        Me.Focus()
    End Sub

    Private Sub rBtn5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn5.CheckedChanged
        If rBtn5.Visible = False Then
            Exit Sub
        End If
        emtiazKarbar(lblQuestion.Tag) = rBtn5.Tag
        javabKarbar(lblQuestion.Tag) = rBtn5.Name
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Same recording as rBtn1_CheckedChanged, for the sixth option, which is reachable only when
    ''' selection is 6.
    ''' </summary>
    Private Sub rBtn6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rBtn6.CheckedChanged
        If rBtn6.Visible = False Then
            Exit Sub
        End If
        emtiazKarbar(lblQuestion.Tag) = rBtn6.Tag
        javabKarbar(lblQuestion.Tag) = rBtn6.Name
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Right-clicking an empty part of the question panel advances, the same as the next picture.
    ''' </summary>
    Private Sub Panel1Soalat_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1Soalat.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        End If
    End Sub

    Private Sub lblQuestion_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblQuestion.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        End If
    End Sub

    ''' <summary>
    ''' When the question is longer than the 240-character display limit, shows the full text as a
    ''' tooltip titled with the current question number and broken into 100-character lines. For
    ''' example, 260 characters give lines of 100, 100 and 60.
    ''' </summary>
    Private Sub lblQuestion_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuestion.MouseEnter
        Dim tolMatn, e_x As Integer
        Dim full_matn As String = ""
        tolMatn = Len(matn_soal)
        If tolMatn > 240 Then
            For e_x = 1 To tolMatn Step 100
                If e_x = 1 Then
                    full_matn = Mid(matn_soal, e_x, 100)
                Else
                    full_matn = full_matn + vbCrLf + Mid(matn_soal, e_x, 100)
                End If
            Next
            ToolTip1.ToolTipTitle = "سوال " & lblQuestion.Tag
            ToolTip1.SetToolTip(lblQuestion, full_matn)
        End If
    End Sub
    Private Sub lblQuestion_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblQuestion.MouseMove
    End Sub
    ''' <summary>
    ''' A left click on an option's text checks its button, which fires rBtn1_CheckedChanged and
    ''' records the answer; a right click advances instead. Labels 2 to 6 behave the same way.
    ''' </summary>
    Private Sub lblJavab1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJavab1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            rBtn1.Checked = True
        End If
    End Sub

    Private Sub lblJavab2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJavab2.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            rBtn2.Checked = True
        End If
    End Sub

    Private Sub lblJavab3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJavab3.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            rBtn3.Checked = True
        End If
    End Sub

    Private Sub lblJavab4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJavab4.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            rBtn4.Checked = True
        End If
    End Sub

    Private Sub lblJavab5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJavab5.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            rBtn5.Checked = True
        End If
    End Sub

    Private Sub lblJavab6_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblJavab6.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SoalBady()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            rBtn6.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Hovering over an option label offers its full text when the label shows a cut version; the
    ''' number passed becomes the tooltip title.
    ''' </summary>
    Private Sub lblJavab1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblJavab1.MouseEnter
        BarresyBarayToolTip(lblJavab1, "1")
    End Sub

    Private Sub lblJavab2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblJavab2.MouseEnter
        BarresyBarayToolTip(lblJavab2, "2")
    End Sub

    Private Sub lblJavab3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblJavab3.MouseEnter
        BarresyBarayToolTip(lblJavab3, "3")
    End Sub

    Private Sub lblJavab4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblJavab4.MouseEnter
        BarresyBarayToolTip(lblJavab4, "4")
    End Sub

    Private Sub lblJavab5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblJavab5.MouseEnter
        BarresyBarayToolTip(lblJavab5, "5")
    End Sub

    Private Sub lblJavab6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblJavab6.MouseEnter
        BarresyBarayToolTip(lblJavab6, "6")
    End Sub

    ''' <summary>
    ''' Runs the same step as a right click, including the automatic jump to the result once all
    ''' questions are answered.
    ''' </summary>
    Private Sub picBady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBady.Click
        SoalBady()
    End Sub

    ''' <summary>
    ''' The Leave and Move handlers switch between the default and hover images to highlight the
    ''' picture.
    ''' </summary>
    Private Sub picBady_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBady.MouseLeave
        picBady.Image = My.Resources.picSoalBadyPishfarz
    End Sub

    Private Sub picBady_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBady.MouseMove
        picBady.Image = My.Resources.picSoalBadyMouseMove
    End Sub

    ''' <summary>
    ''' Goes back one question, wrapping to the last question.
    ''' </summary>
    Private Sub picSoalGhably_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSoalGhably.Click
        SoalGhably()
    End Sub

    Private Sub picSoalGhably_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSoalGhably.MouseLeave
        picSoalGhably.Image = My.Resources.picSoalGhablyPishfarz
    End Sub

    Private Sub picSoalGhably_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSoalGhably.MouseMove
        picSoalGhably.Image = My.Resources.picSoalGhablyMouseMove
    End Sub

    ''' <summary>
    ''' Asks for the result directly; if some questions are unanswered, it lists them and jumps to
    ''' the first instead.
    ''' </summary>
    Private Sub picNatijehAzmoon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNatijehAzmoon.Click
        NatijehAzmoon()
    End Sub

    Private Sub picNatijehAzmoon_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNatijehAzmoon.MouseLeave
        picNatijehAzmoon.Image = My.Resources.picNatijehAzmoonPishfazr
    End Sub

    Private Sub picNatijehAzmoon_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNatijehAzmoon.MouseMove
        picNatijehAzmoon.Image = My.Resources.picNatijehAzmoonMouseMove
    End Sub

    ''' <summary>
    ''' Leaves the quiz by notifying the host through BargashtClickShod; no quiz state is cleared
    ''' here.
    ''' </summary>
    Private Sub picBargashtBeSafheyGhabl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBargashtBeSafheyGhabl.Click
        RaiseEvent BargashtClickShod()
    End Sub

    ''' <summary>
    ''' Same hover image swap as the other pictures, for the back picture.
    ''' </summary>
    Private Sub picBargashtBeSafheyGhabl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBargashtBeSafheyGhabl.MouseLeave
        picBargashtBeSafheyGhabl.Image = My.Resources.picBarghshtBeSafheyGhablPishfarz
    End Sub

    Private Sub picBargashtBeSafheyGhabl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBargashtBeSafheyGhabl.MouseMove
        picBargashtBeSafheyGhabl.Image = My.Resources.picBarghshtBeSafheyGhablMouseMove
    End Sub
End Class
