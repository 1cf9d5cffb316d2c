' Steps a WebBrowser through the addresses listed in CatList using the previous and next toolbar
' buttons. On each step it fills nine text boxes from Form2's nine list boxes, in one of two
' modes. In random mode (RadioButton1) each list gets a random selection. In sequential mode
' (RadioButton2) all lists advance one item every N steps, where N comes from NumericUpDown1 and
' the running count is kept in Label30. Separate handlers treat the loaded page body as text in
' txt: they move INPUT fragments into fulltext, split Text6 at commas into keywordlist, and wrap
' keyword matches in yellow spans. Each of these writes the result back through InnerHtml.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the page for the current CatList entry; its Document.Body.InnerHtml is the text that
    ''' the editing handlers read and overwrite.
    ''' </summary>
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Text9 As System.Windows.Forms.TextBox
    Friend WithEvents Text8 As System.Windows.Forms.TextBox
    Friend WithEvents Text7 As System.Windows.Forms.TextBox
    Friend WithEvents Text6 As System.Windows.Forms.TextBox
    Friend WithEvents Text5 As System.Windows.Forms.TextBox
    Friend WithEvents Text4 As System.Windows.Forms.TextBox
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Working copy of the page body; Button2 and Button4 edit it through SelectionStart and
    ''' SelectedText, then write it back to the document.
    ''' </summary>
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Collects the fragments cut out by Button2_Click and is appended to the body; nothing here
    ''' clears it, so repeated runs keep adding to it.
    ''' </summary>
    Friend WithEvents fulltext As System.Windows.Forms.TextBox
    Friend WithEvents ListBox9 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox8 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents keywordlist As System.Windows.Forms.ListBox
    Friend WithEvents keywords As System.Windows.Forms.TextBox
    Friend WithEvents html As System.Windows.Forms.TextBox
    Friend WithEvents bb As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' List of addresses; the selected item's text is what wb navigates to and what the toolbar
    ''' combo box shows.
    ''' </summary>
    Friend WithEvents CatList As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Its text serves as the step counter for sequential mode and is compared numerically with
    ''' NumericUpDown1.Value.
    ''' </summary>
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        ' The page body is copied into txt, edited there as text and written back to the document
        ' at the end, followed by the tags collected in fulltext.
        txt.Text = wb.Document.Body.InnerHtml
        Dim S As String
        Dim I11, I2, I4 As Integer
        Dim TEXT1, TEXT2 As String

        I4 = 1
        I2 = 0
        ' At most ten fragments are moved per click; each pass finds the first remaining INPUT,
        ' since the previous one was already removed from txt.
        For I4 = 1 To 10
            S = "<INPUT"
            I11 = InStr(1, txt.Text, S, CompareMethod.Binary)
            If I11 <> 0 Then
                txt.Focus()
                ' InStr is 1-based while SelectionStart is 0-based, hence the minus one; a fixed
                ' 150 characters from the tag start are cut, whether or not the tag ends sooner.
                txt.SelectionStart = I11 - 1
                txt.SelectionLength = 150
                fulltext.Text = fulltext.Text & txt.SelectedText
                txt.SelectedText = ""
                ' I2 grows by 386 per found tag and is added to the txt position I11 to give the
                ' fulltext position where the search for > starts; e.g. a second hit at I11=40
                ' searches from 40+772=812.
                I2 = I2 + 386
                S = ">"
                ' If no ">" is found, InStr gives 0 and the selection then spans the whole of
                ' fulltext.
                fulltext.SelectionStart = InStr(I11 + I2, fulltext.Text, S, CompareMethod.Binary)
                fulltext.SelectionLength = Len(fulltext.Text)
                ' Because SelectionStart is set to the 1-based position of >, the selection begins
                ' just after that character and runs to the end, so TEXT2 is the tail that follows
                ' it.
                TEXT2 = fulltext.SelectedText
                fulltext.SelectedText = ""
                ' The tail is put back after TextBox1, the literal 1 and TextBox2, so those three
                ' pieces end up inserted right after the found >.
                fulltext.Text = fulltext.Text & TextBox1.Text & "1" & TextBox2.Text & TEXT2

            End If
        Next

        ' The edited body and the collected fragments are written back as one string, so the moved
        ' INPUT elements reappear after the rest of the page.
        wb.Document.Body.InnerHtml = txt.Text & fulltext.Text
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        Dim I11 As Integer
        ' Moves to the next address; reaching the last entry disables Next, enables Previous and
        ' clears bb and html.
        CatList.SelectedIndex += 1
        If CatList.Items.Count - 1 = CatList.SelectedIndex Then
            Me.ToolStripButton4.Enabled = False
            Me.ToolStripButton3.Enabled = True
            bb.Text = ""
            html.Text = ""
        Else
            Me.ToolStripButton4.Enabled = True
            Me.ToolStripButton3.Enabled = True
        End If
        wb.Navigate(CatList.Text)
        Me.ToolStripComboBox1.Text = CatList.Text

        ' Random mode: each of Form2's nine lists gets a random selection, except those whose lock
        ' button is red, which keep their current text box value.
        If RadioButton1.Checked = True Then
            ' A red Button5 skips both the draw for ListBox1 and the later copy into Text3;
            ' Button11, Button12 and Button13 do the same for ListBox2/Text1, ListBox3/Text4 and
            ' ListBox4/Text5.
            If Button5.BackColor = Color.Red Then GoTo 10
            ' Once On Error Resume Next has run it stays in force for the rest of the procedure,
            ' so a failing assignment such as SelectedIndex = 0 on an empty list is skipped and
            ' the old selection remains.
            On Error Resume Next
            ' The seed passed is I11, the previous draw, which is 0 before the first one.
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            ' Rnd returns a value in [0,1), so Int(Rnd * Count) is an index from 0 to Count-1;
            ' with 5 items and Rnd 0.73 this gives Int(3.65) = 3.
            I11 = Int(Rnd() * Form2.ListBox1.Items.Count)

            On Error Resume Next
            Form2.ListBox1.SelectedIndex = I11
10:
            If Button11.BackColor = Color.Red Then GoTo 20
            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox2.Items.Count)
            On Error Resume Next
            Form2.ListBox2.SelectedIndex = I11
20:
            If Button12.BackColor = Color.Red Then GoTo 1
            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox3.Items.Count)


            On Error Resume Next
            Form2.ListBox3.SelectedIndex = I11
1:
            If Button13.BackColor = Color.Red Then GoTo 30
            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox4.Items.Count)

            On Error Resume Next
            Form2.ListBox4.SelectedIndex = I11
            ' If the drawn ListBox4 item has empty text, the jump back to label 1 draws again,
            ' repeating until a non-empty item is chosen.
            If Form2.ListBox4.Text = "" And Form2.ListBox4.Items.Count > 0 Then
                Form2.ListBox4.SelectedIndex = 0
                GoTo 1
            End If
30:
            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox5.Items.Count)

            On Error Resume Next
            Form2.ListBox5.SelectedIndex = I11
            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox6.Items.Count)
            On Error Resume Next
            Form2.ListBox6.SelectedIndex = I11

            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox7.Items.Count)
            On Error Resume Next
            Form2.ListBox7.SelectedIndex = I11

            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox8.Items.Count)


            On Error Resume Next
            Form2.ListBox8.SelectedIndex = I11
            On Error Resume Next
            Randomize(I11) ' меняем инициализацию генератора СЛЧ
            On Error Resume Next
            I11 = Int(Rnd() * Form2.ListBox9.Items.Count)
            On Error Resume Next
            Form2.ListBox9.SelectedIndex = I11
            ' Values are copied in fixed pairs: ListBox1→Text3, ListBox2→Text1, ListBox3→Text4,
            ' ListBox4→Text5, ListBox5→Text2, ListBox6→Text7, ListBox7→Text6, ListBox8→Text8,
            ' ListBox9→Text9.
            If Button5.BackColor <> Color.Red Then
                Text3.Text = Form2.ListBox1.Text
            End If
            If Button11.BackColor <> Color.Red Then Text1.Text = Form2.ListBox2.Text
            If Button12.BackColor <> Color.Red Then Text4.Text = Form2.ListBox3.Text
            If Button13.BackColor <> Color.Red Then Text5.Text = Form2.ListBox4.Text
            Text2.Text = Form2.ListBox5.Text
            Text7.Text = Form2.ListBox6.Text
            Text6.Text = Form2.ListBox7.Text
            Text8.Text = Form2.ListBox8.Text
            Text9.Text = Form2.ListBox9.Text
            ' Each filled box is then passed to ReplaceAll with a backtick and a comma, the same
            ' call sequence used in every fill path.
            ReplaceAll(Text3.Text, "`", ",")
            ReplaceAll(Text1.Text, "`", ",")
            ReplaceAll(Text4.Text, "`", ",")
            ReplaceAll(Text5.Text, "`", ",")
            ReplaceAll(Text2.Text, "`", ",")
            ReplaceAll(Text7.Text, "`", ",")
            ReplaceAll(Text6.Text, "`", ",")
            ReplaceAll(Text8.Text, "`", ",")
            ReplaceAll(Text9.Text, "`", ",")

        End If
        ' Sequential mode: Label30 counts navigations, and the lists move on only when the count
        ' reaches NumericUpDown1.Value.
        If RadioButton2.Checked = True Then
            ' The label text is converted for the numeric comparison; with a limit of 3, clicks
            ' take it to 1, 2 and 3, and the third click resets it to 0 and advances all lists.
            If Label30.Text < NumericUpDown1.Value Then Label30.Text += 1
            If Label30.Text = NumericUpDown1.Value Then
                Label30.Text = 0
                ' Each list advances one item and stays on its last item once there, with no
                ' wrap-around; a list with no selection (-1) moves to its first item. The lock
                ' buttons are not consulted here.
                If Form2.ListBox1.SelectedIndex < Form2.ListBox1.Items.Count - 1 Then Form2.ListBox1.SelectedIndex += 1
                If Form2.ListBox2.SelectedIndex < Form2.ListBox2.Items.Count - 1 Then Form2.ListBox2.SelectedIndex += 1
                If Form2.ListBox3.SelectedIndex < Form2.ListBox3.Items.Count - 1 Then Form2.ListBox3.SelectedIndex += 1
                If Form2.ListBox4.SelectedIndex < Form2.ListBox4.Items.Count - 1 Then Form2.ListBox4.SelectedIndex += 1
                If Form2.ListBox5.SelectedIndex < Form2.ListBox5.Items.Count - 1 Then Form2.ListBox5.SelectedIndex += 1
                If Form2.ListBox6.SelectedIndex < Form2.ListBox6.Items.Count - 1 Then Form2.ListBox6.SelectedIndex += 1
                If Form2.ListBox7.SelectedIndex < Form2.ListBox7.Items.Count - 1 Then Form2.ListBox7.SelectedIndex += 1
                If Form2.ListBox8.SelectedIndex < Form2.ListBox8.Items.Count - 1 Then Form2.ListBox8.SelectedIndex += 1
                If Form2.ListBox9.SelectedIndex < Form2.ListBox9.Items.Count - 1 Then Form2.ListBox9.SelectedIndex += 1

                Text3.Text = Form2.ListBox1.Text
                Text1.Text = Form2.ListBox2.Text
                Text4.Text = Form2.ListBox3.Text
                Text5.Text = Form2.ListBox4.Text
                Text2.Text = Form2.ListBox5.Text
                Text7.Text = Form2.ListBox6.Text
                Text6.Text = Form2.ListBox7.Text
                Text8.Text = Form2.ListBox8.Text
                Text9.Text = Form2.ListBox9.Text
                ReplaceAll(Text3.Text, "`", ",")
                ReplaceAll(Text1.Text, "`", ",")
                ReplaceAll(Text4.Text, "`", ",")
                ReplaceAll(Text5.Text, "`", ",")
                ReplaceAll(Text2.Text, "`", ",")
                ReplaceAll(Text7.Text, "`", ",")
                ReplaceAll(Text6.Text, "`", ",")
                ReplaceAll(Text8.Text, "`", ",")
                ReplaceAll(Text9.Text, "`", ",")

            End If
        End If
    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Dim I11 As Integer

        ' At the first entry the click only disables Previous; no navigation or list update
        ' happens.
        If CatList.SelectedIndex = 0 Then
            Me.ToolStripButton3.Enabled = False
        Else
            ' From here on, any error in this procedure is skipped.
            On Error Resume Next
            CatList.SelectedIndex -= 1

            ' Reaching the first entry disables Previous and clears bb and html, mirroring what
            ' Next does at the last entry.
            If 0 = CatList.SelectedIndex Then

                Me.ToolStripButton4.Enabled = True
                Me.ToolStripButton3.Enabled = False
                bb.Text = ""
                html.Text = ""
            Else

                Me.ToolStripButton4.Enabled = True
                Me.ToolStripButton3.Enabled = True
            End If
            wb.Navigate(CatList.Text)
            Me.ToolStripComboBox1.Text = CatList.Text
            ' In random mode all nine lists are redrawn; unlike the Next button, the red lock
            ' buttons and the ListBox4 non-empty retry are not applied, and sequential mode does
            ' not count this click.
            If RadioButton1.Checked = True Then
                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox1.Items.Count)

                On Error Resume Next
                Form2.ListBox1.SelectedIndex = I11
                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox2.Items.Count)
                On Error Resume Next
                Form2.ListBox2.SelectedIndex = I11

                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox3.Items.Count)


                On Error Resume Next
                Form2.ListBox3.SelectedIndex = I11
                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox4.Items.Count)

                On Error Resume Next
                Form2.ListBox4.SelectedIndex = I11
                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox5.Items.Count)

                On Error Resume Next
                Form2.ListBox5.SelectedIndex = I11
                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox6.Items.Count)
                On Error Resume Next
                Form2.ListBox6.SelectedIndex = I11

                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox7.Items.Count)
                On Error Resume Next
                Form2.ListBox7.SelectedIndex = I11

                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox8.Items.Count)


                On Error Resume Next
                Form2.ListBox8.SelectedIndex = I11
                On Error Resume Next
                Randomize(I11) ' меняем инициализацию генератора СЛЧ
                On Error Resume Next
                I11 = Int(Rnd() * Form2.ListBox9.Items.Count)
                On Error Resume Next
                Form2.ListBox9.SelectedIndex = I11


                Text3.Text = Form2.ListBox1.Text
                Text1.Text = Form2.ListBox2.Text
                Text4.Text = Form2.ListBox3.Text
                Text5.Text = Form2.ListBox4.Text
                Text2.Text = Form2.ListBox5.Text
                Text7.Text = Form2.ListBox6.Text
                Text6.Text = Form2.ListBox7.Text
                Text8.Text = Form2.ListBox8.Text
                Text9.Text = Form2.ListBox9.Text

                ReplaceAll(Text3.Text, "`", ",")
                ReplaceAll(Text1.Text, "`", ",")
                ReplaceAll(Text4.Text, "`", ",")
                ReplaceAll(Text5.Text, "`", ",")
                ReplaceAll(Text2.Text, "`", ",")
                ReplaceAll(Text7.Text, "`", ",")
                ReplaceAll(Text6.Text, "`", ",")
                ReplaceAll(Text8.Text, "`", ",")
                ReplaceAll(Text9.Text, "`", ",")

            End If
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole program at once rather than closing the form normally.
    ''' </summary>
    Private Sub ВыходToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ВыходToolStripMenuItem3.Click
        End
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)
        ' Text6 holds a comma-separated keyword list; copying it into keywords lets this loop
        ' consume the copy while Text6 stays unchanged.
        keywords.Text = Text6.Text
        Dim A As String
        Dim F As Integer
        Dim B, C As String
        Dim D As Integer
        D = 1

        ' Up to ten keywords are taken per click and appended to whatever keywordlist already
        ' holds; only text followed by a comma counts, so "red,blue,green" yields red and blue and
        ' leaves green in keywords.
        For D = 1 To 10
            B = ","
            F = InStr(1, keywords.Text, B, CompareMethod.Binary)
            If F <> 0 Then
                keywords.SelectionStart = 0
                ' Length F-1 selects the word without its comma; the selection is then widened to
                ' F so the deletion also removes the comma, leaving the next word at position 0.
                keywords.SelectionLength = F - 1
                C = keywords.SelectedText
                keywords.SelectionLength = F
                keywords.SelectedText = ""
                keywordlist.Items.Add(C)
                F = 0

            End If
        Next
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs)
        txt.Text = wb.Document.Body.InnerHtml
        keywords.Text = Text6.Text
        Dim FOnd As Integer
        FOnd = 1
        On Error Resume Next
        ' Selecting index 0 makes keywordlist.Text the first keyword; on an empty list the error
        ' is skipped and the loop below runs zero times.
        keywordlist.SelectedIndex = 0
        Dim A As String
        Dim F As Integer
        Dim B, C, D As String

        ' The loop walks the list by moving SelectedIndex after each keyword and reads the current
        ' keyword through keywordlist.Text.
        For F = 1 To keywordlist.Items.Count
            D = keywordlist.Text
            ' FOnd carries over between keywords, so each keyword is searched only after the
            ' previous highlighted match, and only its first occurrence there is wrapped.
            A = InStr(FOnd, txt.Text, D, CompareMethod.Binary)
            If A <> 0 Then
                txt.SelectionStart = A - 1
                ' Everything from the match to the end is selected; C keeps what follows the
                ' keyword, and the selection is replaced by the span-wrapped keyword followed by
                ' C.
                txt.SelectionLength = Len(txt.Text)
                C = Mid(txt.SelectedText, Len(D) + 1)
                txt.SelectedText = ""
                txt.SelectedText = txt.SelectedText & "<span style='background-color: #FFFF00'>" + keywordlist.Text + "</span>" + C
                ' The next search start skips past the inserted span tags and keyword; for the
                ' keyword cat found at A=100 it becomes 100+42+3+8=153.
                FOnd = A + 42 + Len(keywordlist.Text) + 8

            End If
            On Error Resume Next
            keywordlist.SelectedIndex += 1
        Next
        ' Writing InnerHtml back makes the browser reparse the edited body, so the highlights
        ' appear.
        wb.Document.Body.InnerHtml = txt.Text
    End Sub

    Private Sub СохранитьToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles СохранитьToolStripMenuItem.Click

    End Sub


    ''' <summary>
    ''' Leaving either the html box or the bb box calls reload_text.
    ''' </summary>
    Private Sub html_Leave(sender As System.Object, e As System.EventArgs) Handles html.Leave
        reload_text()
    End Sub

    Private Sub bb_Leave(sender As System.Object, e As System.EventArgs) Handles bb.Leave
        reload_text()
    End Sub

    ''' <summary>
    ''' The count field is editable only in sequential mode, the only path that reads
    ''' NumericUpDown1.Value.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        NumericUpDown1.Enabled = True
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        NumericUpDown1.Enabled = False
    End Sub

End Class
