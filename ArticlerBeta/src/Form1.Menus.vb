' Menu and click handlers for the main form: a project save that writes Form2's nine lists to a
' braced text file with item counts, plain one-item-per-line exports of four lists, a pass that
' removes catalog entries also found in the blacklist, copy-to-clipboard on the text boxes, and
' red/blue toggles on four buttons. Each list is read by setting SelectedIndex to 0, reading Text
' and stepping the index. Stepping past the last item raises an error that On Error Resume Next
' swallows, and the walk ends there. The plain exports and the filter therefore leave their lists'
' selections moved, while the project save resets Form2's lists afterwards. The project save calls
' Form3's ToolStripButton2 handler before it reads Form2's lists.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on TabControl1_SelectedIndexChanged can bind
    ''' to it.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Saves the project that Form3 edits. Nothing is written unless all nine of Form3's boxes are
    ''' non-empty and a file is chosen.
    ''' </summary>
    Private Sub ПроектToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПроектToolStripMenuItem1.Click
        ' If any one box is empty, the text of ToolStripStatusLabel4 is shown as a critical
        ' message and the handler returns before any list or file is touched.
        If Form3.zag.Text = "" Or Form3.krop.Text = "" Or Form3.pop.Text = "" Or Form3.email.Text = "" Or Form3.keywords.Text = "" Or Form3.name.Text = "" Or Form3.link.Text = "" Or Form3.companys.Text = "" Or Form3.telephone.Text = "" Then
            MsgBox(Form3.ToolStripStatusLabel4.Text, MsgBoxStyle.Critical, "Articler")
            Exit Sub
        End If
        Form3.ToolStripStatusLabel4.Visible = True
        ' All nine boxes go through ReplaceAll with "," and "`", as in Form3's save.
        ReplaceAll(Form3.zag.Text, ",", "`")
        ReplaceAll(Form3.krop.Text, ",", "`")
        ReplaceAll(Form3.pop.Text, ",", "`")
        ReplaceAll(Form3.keywords.Text, ",", "`")
        ReplaceAll(Form3.email.Text, ",", "`")
        ReplaceAll(Form3.name.Text, ",", "`")
        ReplaceAll(Form3.link.Text, ",", "`")
        ReplaceAll(Form3.companys.Text, ",", "`")
        ReplaceAll(Form3.telephone.Text, ",", "`")
        ' Form3's handler rebuilds Form2's lists from the nine boxes before they are read, so the
        ' lists written are what the boxes hold.
        Form3.ToolStripButton2_Click(sender, e)
        ' Setting SelectedIndex to 0 on an empty list throws, and this handler skips that line, so
        ' the list is left as it is.
        On Error Resume Next
        Dim prj As Integer
        Dim j As Integer
        ' Each list starts on its first item because the loops below write ListBox.Text and then
        ' advance. For 3 items the loop writes items 0, 1 and 2, and the final step to index 3
        ' fails and is skipped.
        Form2.ListBox1.SelectedIndex = 0
        Form2.ListBox2.SelectedIndex = 0
        Form2.ListBox3.SelectedIndex = 0
        Form2.ListBox4.SelectedIndex = 0
        Form2.ListBox5.SelectedIndex = 0
        Form2.ListBox6.SelectedIndex = 0
        Form2.ListBox7.SelectedIndex = 0
        Form2.ListBox8.SelectedIndex = 0
        Form2.ListBox9.SelectedIndex = 0
        ' A cancel empties FileName, so FileOpen fails and nothing is written.
        If Form3.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Form3.SaveFileDialog1.FileName = ""
        ' FreeFile returns a file number not already in use, so this handle does not clash with
        ' other open files.
        prj = FreeFile()
        ' From here an error jumps to label 1, so a failed FileOpen, such as one with the empty
        ' name left by a cancel, goes straight to the cleanup.
        On Error GoTo 1
        FileOpen(prj, Form3.SaveFileDialog1.FileName, OpenMode.Output)
        ' The file is one "{statey" block that holds nine sections, closed by the last "}". Each
        ' section is a "{tag" line, a line with the item count, then the items, then "}". Two
        ' items A and B in ListBox1 give "{zagolovok", "2", "A", "B", "}".
        PrintLine(prj, "{statey")
        PrintLine(prj, "{zagolovok")
        ' The count is written before the items so that a reader knows how many lines follow. The
        ' sections come in a fixed order that does not follow the order of the validation checks:
        ' ListBox2 is written as email and ListBox3 as kr_op.
        PrintLine(prj, Form2.ListBox1.Items.Count)
        For j = 0 To Form2.ListBox1.Items.Count - 1
            PrintLine(prj, Form2.ListBox1.Text)
            ' Once this runs, it stays the active handler for the rest of the method, so later
            ' errors continue at the next line rather than jumping to label 1.
            On Error Resume Next
            Form2.ListBox1.SelectedIndex = Form2.ListBox1.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{email")
        PrintLine(prj, Form2.ListBox2.Items.Count)
        For j = 0 To Form2.ListBox2.Items.Count - 1
            PrintLine(prj, Form2.ListBox2.Text)
            On Error Resume Next
            Form2.ListBox2.SelectedIndex = Form2.ListBox2.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{kr_op")
        PrintLine(prj, Form2.ListBox3.Items.Count)
        For j = 0 To Form2.ListBox3.Items.Count - 1
            PrintLine(prj, Form2.ListBox3.Text)
            On Error Resume Next
            Form2.ListBox3.SelectedIndex = Form2.ListBox3.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{poln_op")
        PrintLine(prj, Form2.ListBox4.Items.Count)
        For j = 0 To Form2.ListBox4.Items.Count - 1
            ' Each full-description item is wrapped in its own numbered block, "{stat0" to "}",
            ' "{stat1" to "}", and so on, because one item can span several lines. The number
            ' comes from j, so the blocks count up from 0.
            PrintLine(prj, "{stat" & j)
            PrintLine(prj, Form2.ListBox4.Text)
            On Error Resume Next
            Form2.ListBox4.SelectedIndex = Form2.ListBox4.SelectedIndex + 1
            PrintLine(prj, "}")
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{keywords")
        PrintLine(prj, Form2.ListBox5.Items.Count)
        For j = 0 To Form2.ListBox5.Items.Count - 1
            PrintLine(prj, Form2.ListBox5.Text)
            On Error Resume Next
            Form2.ListBox5.SelectedIndex = Form2.ListBox5.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{name")
        PrintLine(prj, Form2.ListBox6.Items.Count)
        For j = 0 To Form2.ListBox6.Items.Count - 1
            PrintLine(prj, Form2.ListBox6.Text)
            On Error Resume Next
            Form2.ListBox6.SelectedIndex = Form2.ListBox6.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{links")
        PrintLine(prj, Form2.ListBox7.Items.Count)
        For j = 0 To Form2.ListBox7.Items.Count - 1
            PrintLine(prj, Form2.ListBox7.Text)
            On Error Resume Next
            Form2.ListBox7.SelectedIndex = Form2.ListBox7.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{company")
        PrintLine(prj, Form2.ListBox8.Items.Count)
        For j = 0 To Form2.ListBox8.Items.Count - 1
            PrintLine(prj, Form2.ListBox8.Text)
            On Error Resume Next
            Form2.ListBox8.SelectedIndex = Form2.ListBox8.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "{telephone")
        PrintLine(prj, Form2.ListBox9.Items.Count)
        For j = 0 To Form2.ListBox9.Items.Count - 1
            PrintLine(prj, Form2.ListBox9.Text)
            On Error Resume Next
            Form2.ListBox9.SelectedIndex = Form2.ListBox9.SelectedIndex + 1
        Next j
        PrintLine(prj, "}")
        PrintLine(prj, "}")
1:
        ' Reached after a normal save and after an open or write failure. Either way, the file is
        ' closed and every Form2 list is put back on its first item.
        FileClose(prj)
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
99:
    End Sub
    ''' <summary>
    ''' The catalog-base menu item runs the same export as ВсюToolStripMenuItem.
    ''' </summary>
    Private Sub БазуКаталоговToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles БазуКаталоговToolStripMenuItem.Click
        ВсюToolStripMenuItem_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Switches the main tab control to the settings page, TabPage4.
    ''' </summary>
    Private Sub НастройкиToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НастройкиToolStripMenuItem1.Click
        TabControl1.SelectedTab = TabPage4
    End Sub
    Private Sub УправлениеТекстамиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles УправлениеТекстамиToolStripMenuItem.Click
        Button6_Click(sender, e)
    End Sub
    Private Sub СоздатьПроектToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СоздатьПроектToolStripMenuItem.Click
        Button6_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The Каталоги menu is shown only while the tab at index 1 is selected, and is hidden on every
    ''' other tab.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 1 Then
            КаталогиToolStripMenuItem.Visible = True
        Else
            КаталогиToolStripMenuItem.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Exports every CatList item to the chosen file, one per line, with no header or count. The
    ''' file is opened for Output, so an existing file is overwritten. An empty list with a chosen
    ''' file gives an empty file.
    ''' </summary>
    Private Sub ВсюToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВсюToolStripMenuItem.Click
        Dim prj As Integer
        Dim i As Integer
        On Error Resume Next
        ' On an empty list this assignment fails and is skipped, and the loop below never runs.
        CatList.SelectedIndex = 0
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then SaveFileDialog1.FileName = ""
        prj = FreeFile()
        ' A cancelled dialog leaves FileName empty, FileOpen then fails, and the jump to label 1
        ' skips the loop.
        On Error GoTo 1
        FileOpen(prj, SaveFileDialog1.FileName, OpenMode.Output)
        ' Afterwards CatList stays selected on its last item, because nothing resets the
        ' selection.
        For i = 0 To CatList.Items.Count - 1
            PrintLine(prj, CatList.Text)
            On Error Resume Next
            CatList.SelectedIndex = CatList.SelectedIndex + 1
        Next i
1:
        FileClose(prj)
    End Sub
    ''' <summary>
    ''' Same export as ВсюToolStripMenuItem_Click, applied to ListBox12.
    ''' </summary>
    Private Sub УспешныеToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles УспешныеToolStripMenuItem.Click
        Dim prj As Integer
        Dim i As Integer
        On Error Resume Next
        ListBox12.SelectedIndex = 0
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then SaveFileDialog1.FileName = ""
        prj = FreeFile()
        On Error GoTo 1
        FileOpen(prj, SaveFileDialog1.FileName, OpenMode.Output)
        For i = 0 To ListBox12.Items.Count - 1
            PrintLine(prj, ListBox12.Text)
            On Error Resume Next
            ListBox12.SelectedIndex = ListBox12.SelectedIndex + 1
        Next i
1:
        FileClose(prj)
    End Sub
    ''' <summary>
    ''' Same export as ВсюToolStripMenuItem_Click, applied to ListBox13.
    ''' </summary>
    Private Sub НеДобавленныеToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НеДобавленныеToolStripMenuItem1.Click
        Dim prj As Integer
        Dim i As Integer
        On Error Resume Next
        ListBox13.SelectedIndex = 0
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then SaveFileDialog1.FileName = ""
        prj = FreeFile()
        On Error GoTo 1
        FileOpen(prj, SaveFileDialog1.FileName, OpenMode.Output)
        For i = 0 To ListBox13.Items.Count - 1
            PrintLine(prj, ListBox13.Text)
            On Error Resume Next
            ListBox13.SelectedIndex = ListBox13.SelectedIndex + 1
        Next i
1:
        FileClose(prj)
    End Sub

    ''' <summary>
    ''' Same export as ВсюToolStripMenuItem_Click, applied to the Black list.
    ''' </summary>
    Private Sub ЧёрныйСписокToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЧёрныйСписокToolStripMenuItem1.Click
        Dim prj As Integer
        Dim i As Integer
        On Error Resume Next
        Black.SelectedIndex = 0
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then SaveFileDialog1.FileName = ""
        prj = FreeFile()
        On Error GoTo 1
        FileOpen(prj, SaveFileDialog1.FileName, OpenMode.Output)
        For i = 0 To Black.Items.Count - 1
            PrintLine(prj, Black.Text)
            On Error Resume Next
            Black.SelectedIndex = Black.SelectedIndex + 1
        Next i
1:
        FileClose(prj)
    End Sub

    Private Sub УдалитьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles УдалитьToolStripMenuItem.Click
        Button7_Click(sender, e)
    End Sub

    Private Sub ВЧёрныйСписокToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВЧёрныйСписокToolStripMenuItem.Click
        Button8_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Compares every CatList item with every Black item by text and calls Button7_Click on each
    ''' match.
    ''' </summary>
    Private Sub ФильтроватьПоЧёрномуСпискуToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ФильтроватьПоЧёрномуСпискуToolStripMenuItem.Click
        Dim i, j As Integer
        ' Both selections must start at 0. The walk below compares the selected items, not
        ' indexes. On an empty list the assignment fails and is skipped.
        On Error Resume Next
        CatList.SelectedIndex = 0
        Black.SelectedIndex = 0

        ' VB evaluates the For bound once, so after removals the loop runs past the shrunken list.
        ' Those extra steps fail at the end of the list and are skipped.
        For i = 0 To CatList.Items.Count - 1
            For j = 0 To Black.Items.Count - 1
                ' The comparison is exact and case-sensitive on the selected texts. An index is
                ' never compared.
                If CatList.Text = Black.Text Then
                    Button7_Click(sender, e)
                    ' The removal selected the next catalog; step back so it is compared too.
                    CatList.SelectedIndex = CatList.SelectedIndex - 1
                    ' After a match the rest of the blacklist is skipped for this catalog item.
                    Exit For
                End If
                ' Stepping past the last blacklist item is ignored, and the selection stays on the
                ' last item.
                On Error Resume Next
                Black.SelectedIndex = Black.SelectedIndex + 1
            Next j
1:
            ' After a match at index k, the step back to k-1 and this step forward land on k
            ' again, so the item now at k is checked too. At k = 0, -1 clears the selection and +1
            ' returns to 0.
            On Error Resume Next
            CatList.SelectedIndex = CatList.SelectedIndex + 1
            ' The blacklist scan restarts from its first item for the next catalog entry.
            Black.SelectedIndex = 0
        Next i
    End Sub

    ''' <summary>
    ''' Clicking the box copies its text to the clipboard. Clipboard.SetText throws on an empty
    ''' string, and that error is skipped, so an empty box copies nothing and the old clipboard
    ''' contents stay.
    ''' </summary>
    Private Sub Text3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text3.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text3.Text)
    End Sub

    ''' <summary>
    ''' Same copy-on-click as Text3, for Text1.
    ''' </summary>
    Private Sub Text1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text1.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text1.Text)

    End Sub

    Private Sub Text4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text4.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text4.Text)

    End Sub

    Private Sub Text5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text5.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text5.Text)

    End Sub

    Private Sub Text2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text2.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text2.Text)

    End Sub

    Private Sub Text7_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text7.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text7.Text)

    End Sub

    Private Sub Text6_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text6.Text)

    End Sub

    Private Sub Text8_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text8.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text8.Text)

    End Sub

    ''' <summary>
    ''' Same copy-on-click as Text3, for Text9.
    ''' </summary>
    Private Sub Text9_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text9.MouseClick
        On Error Resume Next
        Clipboard.SetText(Text9.Text)

    End Sub

    ''' <summary>
    ''' Toggles between Red and LightSteelBlue. Any other starting colour, such as the designer's,
    ''' turns Red on the first click.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Button5.BackColor = Color.Red Then
            Button5.BackColor = Color.LightSteelBlue
        Else
            Button5.BackColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same colour toggle as Button5, for Button11.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Button11.BackColor = Color.Red Then
            Button11.BackColor = Color.LightSteelBlue
        Else
            Button11.BackColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same colour toggle as Button5, for Button12.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Button12.BackColor = Color.Red Then
            Button12.BackColor = Color.LightSteelBlue
        Else
            Button12.BackColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same colour toggle as Button5, for Button13.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If Button13.BackColor = Color.Red Then
            Button13.BackColor = Color.LightSteelBlue
        Else
            Button13.BackColor = Color.Red
        End If

    End Sub


End Class
