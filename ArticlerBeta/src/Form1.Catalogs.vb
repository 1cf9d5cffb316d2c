' Steps through a list of catalog addresses in a web browser control, one page at a time. CatList
' holds addresses read from a text file, and each change of its selection loads that address in
' wb. When a page finishes loading, its body is screened against Keywordlist1: a match moves the
' catalog into Black, and otherwise the radio buttons decide whether the ToolStripButton1 and
' ToolStripButton2 handlers run. The user then records each catalog in ListBox12 or ListBox13 or
' drops it, and each tab caption shows its list's count. Form2's nine list boxes hold one field
' each; Button9 and Button10 step them together into nine text boxes here, while Button6 joins
' each whole list into a box on Form3.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden by ToolStripButton5_Click when the run restarts from the first catalog.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' RadioButton3 enables the automatic steps after each page load. RadioButton5 runs
    ''' ToolStripButton1_Click alone, and RadioButton6 runs it followed by ToolStripButton2_Click.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When checked, each loaded page is screened against Keywordlist1 before any automatic step
    ''' runs.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Source text that Button17_Click passes to encr; the result goes into TextBox4.
    ''' </summary>
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Rebuilds Form3's nine text boxes from Form2's nine lists, one line per list item, then shows
    ''' Form3. Each list is first put on its first item so the walk starts there. On an empty list
    ''' that assignment fails and is skipped, the loop runs zero times and the box stays empty.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        On Error Resume Next
        Form2.ListBox1.SelectedIndex = 0
        Form2.ListBox2.SelectedIndex = 0
        Form2.ListBox3.SelectedIndex = 0
        Form2.ListBox4.SelectedIndex = 0
        Form2.ListBox5.SelectedIndex = 0
        Form2.ListBox6.SelectedIndex = 0
        Form2.ListBox7.SelectedIndex = 0
        Form2.ListBox8.SelectedIndex = 0
        Form2.ListBox9.SelectedIndex = 0
        Form3.zag.Clear()
        Form3.email.Clear()
        Form3.krop.Clear()
        Form3.pop.Clear()
        Form3.keywords.Clear()
        Form3.name.Clear()
        Form3.link.Clear()
        Form3.companys.Clear()
        Form3.telephone.Clear()
        Dim i, i1, i2, i3, i4, i5, i6, i7, i8 As Integer
        ' Reads the selected text and steps the selection once per item. For items a, b, c the box
        ' ends as a, newline, b, newline, c. The step after c would set SelectedIndex to Count,
        ' which fails and is skipped, so ListBox1 is left on its last item, as are the other eight
        ' lists after their loops.
        For i = 1 To Form2.ListBox1.Items.Count
            If i > 1 Then Form3.zag.Text = Form3.zag.Text & vbNewLine
            Form3.zag.Text = Form3.zag.Text & Form2.ListBox1.Text

            On Error Resume Next
            Form2.ListBox1.SelectedIndex += 1
        Next
        For i1 = 1 To Form2.ListBox2.Items.Count
            If i1 > 1 Then Form3.email.Text = Form3.email.Text & vbNewLine
            Form3.email.Text = Form3.email.Text & Form2.ListBox2.Text

            On Error Resume Next
            Form2.ListBox2.SelectedIndex += 1
        Next
        For i2 = 1 To Form2.ListBox3.Items.Count
            If i2 > 1 Then Form3.krop.Text = Form3.krop.Text & vbNewLine
            Form3.krop.Text = Form3.krop.Text & Form2.ListBox3.Text

            On Error Resume Next
            Form2.ListBox3.SelectedIndex += 1
        Next
        For i3 = 1 To Form2.ListBox4.Items.Count
            If i3 > 1 Then Form3.pop.Text = Form3.pop.Text & vbNewLine
            Form3.pop.Text = Form3.pop.Text & Form2.ListBox4.Text

            On Error Resume Next
            Form2.ListBox4.SelectedIndex += 1
        Next
        For i4 = 1 To Form2.ListBox5.Items.Count
            If i4 > 1 Then Form3.keywords.Text = Form3.keywords.Text & vbNewLine
            Form3.keywords.Text = Form3.keywords.Text & Form2.ListBox5.Text

            On Error Resume Next
            Form2.ListBox5.SelectedIndex += 1
        Next
        For i5 = 1 To Form2.ListBox6.Items.Count
            If i5 > 1 Then Form3.name.Text = Form3.name.Text & vbNewLine
            Form3.name.Text = Form3.name.Text & Form2.ListBox6.Text

            On Error Resume Next
            Form2.ListBox6.SelectedIndex += 1
        Next
        For i6 = 1 To Form2.ListBox7.Items.Count
            If i6 > 1 Then Form3.link.Text = Form3.link.Text & vbNewLine
            Form3.link.Text = Form3.link.Text & Form2.ListBox7.Text

            On Error Resume Next
            Form2.ListBox7.SelectedIndex += 1
        Next
        For i7 = 1 To Form2.ListBox8.Items.Count
            If i7 > 1 Then Form3.companys.Text = Form3.companys.Text & vbNewLine
            Form3.companys.Text = Form3.companys.Text & Form2.ListBox8.Text

            On Error Resume Next
            Form2.ListBox8.SelectedIndex += 1
        Next
        For i8 = 1 To Form2.ListBox9.Items.Count
            If i8 > 1 Then Form3.telephone.Text = Form3.telephone.Text & vbNewLine
            Form3.telephone.Text = Form3.telephone.Text & Form2.ListBox9.Text

            On Error Resume Next
            Form2.ListBox9.SelectedIndex += 1
        Next
        ' All nine boxes go through the backtick-to-comma replacement, as the saves turn commas
        ' into backticks in all nine.
        ReplaceAll(Form3.zag.Text, "`", ",")
        ReplaceAll(Form3.krop.Text, "`", ",")
        ReplaceAll(Form3.pop.Text, "`", ",")
        ReplaceAll(Form3.keywords.Text, "`", ",")
        ReplaceAll(Form3.email.Text, "`", ",")
        ReplaceAll(Form3.name.Text, "`", ",")
        ReplaceAll(Form3.link.Text, "`", ",")
        ReplaceAll(Form3.companys.Text, "`", ",")
        ReplaceAll(Form3.telephone.Text, "`", ",")

        Form3.Show()
    End Sub


#Region "Проверка по ключевикам.."

    ''' <summary>
    ''' Runs when wb finishes a document. It puts the page title in the caption and the body HTML
    ''' into txt, which is the text the keyword check searches. WebBrowser also raises this event
    ''' for each frame, so on framed pages the screening and automatic steps can run more than once.
    ''' </summary>
    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        Me.Text = "Articler Beta - [" & wb.DocumentTitle & "]"

        txt.Text = wb.Document.Body.InnerHtml

        If CheckBox1.Checked = True And Keywordlist1.Items.Count > 0 Then


            Keywordlist1.SelectedIndex = 0
            Dim i, c As Integer
            Dim srh As String
            ' Only the selected Text is read, so each keyword is reached by stepping
            ' Keywordlist1's selection. The range 0 To Count makes one pass more than there are
            ' items. Steps past the last item fail under On Error Resume Next, so the closing
            ' passes search the last keyword again.
            For i = 0 To Keywordlist1.Items.Count
                srh = Keywordlist1.Text
                ' InStr returns 0 only when srh is absent. For an empty keyword it returns the
                ' start position 1, so an empty entry counts as a match on every page.
                c = InStr(1, txt.Text, srh)
                ' Once executed, this stays in force for the rest of the handler, so errors in the
                ' removal under ВЧёрныйСписок are skipped as well.
                On Error Resume Next
                Keywordlist1.SelectedIndex += 1

                If c <> 0 Then
                    Keywordlist1.SelectedIndex -= 2
                    ' The catalog on screen is recorded before the jump removes it from CatList.
                    Black.Items.Add(CatList.Text)
                    GoTo ВЧёрныйСписок
                End If
            Next
        End If
        ' The auto-submit steps run only when no keyword matched; a match jumps to ВЧёрныйСписок
        ' and skips them.
        If RadioButton3.Checked = True And RadioButton5.Checked = True Then
            ToolStripButton1_Click(sender, e)
        End If
        If RadioButton3.Checked = True And RadioButton6.Checked = True Then
            ToolStripButton1_Click(sender, e)
            ToolStripButton2_Click(sender, e)
        End If
        Exit Sub
ВЧёрныйСписок:
        Dim r
        ' Reselecting the old index after RemoveAt moves to the entry that slid into that place,
        ' and the selection change loads it in wb. On the last catalog the index equals the new
        ' Count, so the assignment fails and is skipped under the handler still active from the
        ' keyword loop.
        r = CatList.SelectedIndex
        CatList.Items.RemoveAt(CatList.SelectedIndex)
        CatList.SelectedIndex = r
        TabPage8.Text = "Чёрный список [" & Black.Items.Count & "]"

1:

    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim r
        ' With no catalog selected there is nothing to blacklist. As in the keyword path, the site
        ' goes into Black before it is removed, reselecting r after the last item fails and is
        ' skipped, and the blacklist count is refreshed.
        r = CatList.SelectedIndex
        If r = -1 Then Exit Sub
        Black.Items.Add(CatList.Text)
        CatList.Items.RemoveAt(CatList.SelectedIndex)
        On Error Resume Next
        CatList.SelectedIndex = r
        TabPage8.Text = "Чёрный список [" & Black.Items.Count & "]"
    End Sub
#End Region


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim r
        ' Removes the current catalog and moves to the next without recording it anywhere or
        ' updating any tab counter. After the last catalog, and with none selected, the failing
        ' call is skipped.
        On Error Resume Next
        r = CatList.SelectedIndex
        CatList.Items.RemoveAt(CatList.SelectedIndex)
        CatList.SelectedIndex = r

    End Sub
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Form2.Show()

    End Sub

#Region "ПРОБЕЛ"
    ''' <summary>
    ''' Steps all nine Form2 lists forward one item, each only while it is before its own last item,
    ''' so lists of different lengths drift apart. For example, with 3 and 2 items both starting at
    ''' index 0, two clicks leave them at 2 and 1. A list with no selection but at least one item
    ''' moves to index 0, because -1 is below Count - 1.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Form2.ListBox1.SelectedIndex < Form2.ListBox1.Items.Count - 1 Then
            Form2.ListBox1.SelectedIndex += 1
        End If
        If Form2.ListBox2.SelectedIndex < Form2.ListBox2.Items.Count - 1 Then
            Form2.ListBox2.SelectedIndex += 1
        End If
        If Form2.ListBox3.SelectedIndex < Form2.ListBox3.Items.Count - 1 Then
            Form2.ListBox3.SelectedIndex += 1
        End If
        If Form2.ListBox4.SelectedIndex < Form2.ListBox4.Items.Count - 1 Then
            Form2.ListBox4.SelectedIndex += 1
        End If
        If Form2.ListBox5.SelectedIndex < Form2.ListBox5.Items.Count - 1 Then
            Form2.ListBox5.SelectedIndex += 1
        End If
        If Form2.ListBox6.SelectedIndex < Form2.ListBox6.Items.Count - 1 Then
            Form2.ListBox6.SelectedIndex += 1
        End If
        If Form2.ListBox7.SelectedIndex < Form2.ListBox7.Items.Count - 1 Then
            Form2.ListBox7.SelectedIndex += 1
        End If
        If Form2.ListBox8.SelectedIndex < Form2.ListBox8.Items.Count - 1 Then
            Form2.ListBox8.SelectedIndex += 1
        End If
        If Form2.ListBox9.SelectedIndex < Form2.ListBox9.Items.Count - 1 Then
            Form2.ListBox9.SelectedIndex += 1
        End If
        ' Fills the nine text boxes in the same field order Button6_Click uses for Form3: ListBox1
        ' goes to Text3 as it goes to zag, ListBox2 goes to Text1 as it goes to email, and so on
        ' down to ListBox9, Text9 and telephone. Setting Text in code raises no KeyPress, so
        ' reload_text does not run here.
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
    End Sub

    ''' <summary>
    ''' Steps the nine lists back one item, stopping each at index 0. A list with no selection stays
    ''' at -1, and its text box receives the list's Text, which is then empty.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Form2.ListBox1.SelectedIndex > 0 Then
            Form2.ListBox1.SelectedIndex -= 1
        End If
        If Form2.ListBox2.SelectedIndex > 0 Then
            Form2.ListBox2.SelectedIndex -= 1
        End If
        If Form2.ListBox3.SelectedIndex > 0 Then
            Form2.ListBox3.SelectedIndex -= 1
        End If
        If Form2.ListBox4.SelectedIndex > 0 Then
            Form2.ListBox4.SelectedIndex -= 1
        End If
        If Form2.ListBox5.SelectedIndex > 0 Then
            Form2.ListBox5.SelectedIndex -= 1
        End If
        If Form2.ListBox6.SelectedIndex > 0 Then
            Form2.ListBox6.SelectedIndex -= 1
        End If
        If Form2.ListBox7.SelectedIndex > 0 Then
            Form2.ListBox7.SelectedIndex -= 1
        End If
        If Form2.ListBox8.SelectedIndex > 0 Then
            Form2.ListBox8.SelectedIndex -= 1
        End If
        If Form2.ListBox9.SelectedIndex > 0 Then
            Form2.ListBox9.SelectedIndex -= 1
        End If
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
    End Sub
#End Region


    Private Sub ОПрограммеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ОПрограммеToolStripMenuItem.Click
        about.Show()
    End Sub

    Private Sub КаталогиВTxtФорматеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub CatList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CatList.SelectedIndexChanged

        ' Every selection change navigates, including changes made in code, so anything that sets
        ' CatList.SelectedIndex also loads a page, and sets Назад and Далее as Далее does.
        wb.Navigate(CatList.Text)
        ' ToolStripButton3 stays off on the first entry and with no selection, and
        ' ToolStripButton4 stays off on the last entry. With 5 catalogs and index 4 selected, only
        ' ToolStripButton3 is enabled.
        Me.ToolStripButton3.Enabled = CatList.SelectedIndex > 0
        Me.ToolStripButton4.Enabled = CatList.SelectedIndex < CatList.Items.Count - 1
        ' Keeps ToolStripComboBox1 on the same index. When the combo holds fewer entries than
        ' CatList, the assignment fails and is skipped, and the combo keeps its old selection.
        On Error Resume Next
        ToolStripComboBox1.SelectedIndex = CatList.SelectedIndex

    End Sub


    ''' <summary>
    ''' Computes a value from TextBox5 with encr and logs it in ListBox5 along with a loading line.
    ''' The value is then sent as the whole query string of a fixed address through wb2 rather than
    ''' wb, so the catalog page on screen stays in place.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        TextBox4.Text = encr(TextBox5.Text, "YOUR_UNLOCK_KEY")
        ListBox5.Items.Add("Ваш номер " & TextBox4.Text)
        ListBox5.Items.Add("загрузка разблокировки")
        wb2.Navigate("http://vendor.example/articler/index.php?" & TextBox4.Text)
    End Sub


#Region "перегрузка КЛЮЧЕЙ пустым текстом...."


    ''' <summary>
    ''' Each of the nine field boxes calls reload_text on every key press. KeyPress is raised before
    ''' the character reaches the box, so Text does not yet contain it at that point. Keys that
    ''' raise no KeyPress, such as Delete or the arrows, do not trigger it.
    ''' </summary>
    Private Sub Text3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text3.KeyPress
        reload_text()
    End Sub

    Private Sub Text1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        reload_text()
    End Sub

    Private Sub Text4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text4.KeyPress
        reload_text()
    End Sub

    Private Sub Text5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text5.KeyPress
        reload_text()
    End Sub

    Private Sub Text2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress
        reload_text()
    End Sub

    Private Sub Text7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text7.KeyPress
        reload_text()
    End Sub

    Private Sub Text6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text6.KeyPress
        reload_text()
    End Sub

    Private Sub Text8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text8.KeyPress
        reload_text()
    End Sub

    Private Sub Text9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text9.KeyPress
        reload_text()
    End Sub
#End Region



    Private Sub АдресВИнтернетеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles АдресВИнтернетеToolStripMenuItem.Click
        wb.Navigate("http://soft.vendor.example/")
    End Sub

    ''' <summary>
    ''' Restarts from the first catalog. Navigate is called directly because setting SelectedIndex
    ''' to 0 when it is already 0 raises no SelectedIndexChanged. When the selection was elsewhere,
    ''' the page is requested twice, once by the event and once here. CatList must hold at least one
    ''' entry, since no error handler is active in this method.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ToolStripProgressBar1.Visible = False
        CatList.SelectedIndex = 0
        ToolStripComboBox1.Text = CatList.Text
        wb.Navigate(CatList.Text)
    End Sub

    Private Sub БазуКаталоговВTxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles БазуКаталоговВTxtToolStripMenuItem.Click
        ' A cancel empties FileName, which makes FileOpen fail, and On Error GoTo 1 jumps past the
        ' clearing of both lists and the counter update, so the lists stay as they were.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim catfile As Integer
        ' FreeFile returns a file number that is not open at the moment, and FileClose releases it
        ' once reading ends.
        catfile = FreeFile()
        On Error GoTo 1
        FileOpen(catfile, OpenFileDialog1.FileName, OpenMode.Input)
        CatList.Items.Clear()
        ToolStripComboBox1.Items.Clear()
        Dim catbd As String
        ' Input reads one comma- or line-delimited field at a time, so a line holding commas
        ' becomes several entries, and surrounding quotes are removed. Both lists get the same
        ' entries in the same order, which keeps the CatList and ToolStripComboBox1 indexes
        ' aligned for CatList_SelectedIndexChanged.
        Do Until EOF(catfile)
            Input(catfile, catbd)
            CatList.Items.Add(catbd)
            ToolStripComboBox1.Items.Add(catbd)
        Loop
        FileClose(catfile)
        TabPage7.Text = "Список катологов [" & CatList.Items.Count & "]"

        ' Only the combo's selection is set here, not CatList's. With an empty file the assignment
        ' fails and is skipped.
        On Error Resume Next
        ToolStripComboBox1.SelectedIndex = 0
1:

    End Sub

    ''' <summary>
    ''' The menu items run the same handlers as the toolbar buttons, so both paths record a catalog
    ''' and advance in the same way.
    ''' </summary>
    Private Sub УспешноToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles УспешноToolStripMenuItem.Click
        ToolStripButton6_Click(sender, e)
    End Sub

    Private Sub БезуспешноToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles БезуспешноToolStripMenuItem.Click
        ToolStripButton7_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' CatList.Text is read before ToolStripButton4_Click runs, so the entry recorded is the
        ' catalog that was on screen whatever that handler changes. On the last catalog Далее is
        ' disabled, and the handler is not called, as a click on it would do nothing.
        ListBox12.Items.Add(CatList.Text)
        If ToolStripButton4.Enabled Then ToolStripButton4_Click(sender, e)
        TabPage5.Text = "Успешно [" & ListBox12.Items.Count & "]"
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripButton6_Click, but for unsuccessful catalogs, using ListBox13 and the
    ''' TabPage6 counter. Nothing checks for repeats: on the last catalog the view does not move, so
    ''' a second click records the same address again.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ListBox13.Items.Add(CatList.Text)
        If ToolStripButton4.Enabled Then ToolStripButton4_Click(sender, e)
        TabPage6.Text = "Не добавлено [" & ListBox13.Items.Count & "]"
    End Sub
End Class
