' Saves four list boxes to text files under the baze folder when the form closes, and loads a
' project file picked in the open dialog into the form's lists and text boxes. Both directions
' walk a list through its selection. Saving steps SelectedIndex forward and prints the list's
' Text, and loading ends by selecting each list's first item so its text box can show it. The
' loader reads comma-delimited fields with Input and branches on the first field: a plain catalog
' list, five-field autocat records, or a tagged article project whose sections also fill Form2's
' lists. Failures are routed with On Error jumps to labels rather than Try blocks.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled only by an autocat load, with the second field of each record, in step with a2, a3
    ''' and a4.
    ''' </summary>
    Friend WithEvents a1 As System.Windows.Forms.ListBox

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Resume Next covers the SelectedIndex = 0 lines, which throw on an empty list. Such a
        ' list prints nothing, but its file is still created empty because Output mode truncates
        ' it.
        On Error Resume Next
        Black.SelectedIndex = 0
        ListBox12.SelectedIndex = 0
        ListBox13.SelectedIndex = 0
        CatList.SelectedIndex = 0
        Dim f1 As Integer = FreeFile()
        ' If the file cannot be opened, control jumps to the next list, so one failing file does
        ' not stop the others from being saved. On Error GoTo -1 there ends the error's handling,
        ' so that the next handlers take effect.
        On Error GoTo 2
        FileOpen(f1, Application.StartupPath & "\baze\black_list.txt", OpenMode.Output)
        ' Writes one line per item by printing the selected item's Text and then moving the
        ' selection. With three items it prints indices 0, 1 and 2, and the last step to 3 is out
        ' of range and is skipped by Resume Next. From the first pass on, Resume Next also
        ' replaces the GoTo 2 handler, so later write errors are skipped rather than jumping.
        For i = 1 To Black.Items.Count
            PrintLine(f1, Black.Text)
            On Error Resume Next
            Black.SelectedIndex += 1
        Next
        FileClose(f1)
2:
        On Error GoTo -1
        f1 = FreeFile()
        On Error GoTo 3
        FileOpen(f1, Application.StartupPath & "\baze\successfull.txt", OpenMode.Output)
        For i = 1 To ListBox12.Items.Count
            PrintLine(f1, ListBox12.Text)
            On Error Resume Next
            ListBox12.SelectedIndex += 1
        Next
        FileClose(f1)
3:
        On Error GoTo -1
        f1 = FreeFile()
        On Error GoTo 4
        FileOpen(f1, Application.StartupPath & "\baze\unsuccessfull.txt", OpenMode.Output)
        For i = 1 To ListBox13.Items.Count
            PrintLine(f1, ListBox13.Text)
            On Error Resume Next
            ListBox13.SelectedIndex += 1
        Next
        FileClose(f1)
4:
        On Error GoTo -1
        f1 = FreeFile()
        On Error GoTo 5
        FileOpen(f1, Application.StartupPath & "\baze\temp_cat.txt", OpenMode.Output)
        For i = 1 To CatList.Items.Count
            PrintLine(f1, CatList.Text)
            On Error Resume Next
            CatList.SelectedIndex += 1
        Next
        FileClose(f1)
5:
    End Sub

    Private Sub ПроектToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПроектToolStripMenuItem.Click
        Dim vrem As String
        Dim i1 As Integer
        Dim vrem1, vrem2, txt, adres, obcat, krop, polnop As String
        Dim obrabotka1 As String
        ' A cancelled dialog clears FileName, so FileOpen fails and control jumps to label 1
        ' before any list is cleared.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim d As Integer
        d = FreeFile()
        ' Any read error, such as a malformed or truncated file, jumps to label 1. The lists
        ' are cleared only once the file is open, and then keep only the items read so far.
        On Error GoTo 1
        FileOpen(d, OpenFileDialog1.FileName, OpenMode.Input)
        zagolovki.Items.Clear()
        emaili.Items.Clear()
        kr_op.Items.Clear()
        poln_op.Items.Clear()
        keywordi.Items.Clear()
        namei.Items.Clear()
        linki.Items.Clear()
        compani.Items.Clear()
        telephoni.Items.Clear()
        ' The first field selects the format, which is cat, autocat or {statey.
        Input(d, txt)
        If txt = "cat" Then
            ' Every field except a brace becomes a catalog entry. CatList and the combo box are
            ' not cleared first, so the entries are added after any already present.
            Do Until EOF(d)
                Input(d, txt)
                If txt <> "{" And txt <> "}" Then
                    CatList.Items.Add(txt)
                    ToolStripComboBox1.Items.Add(txt)
                End If
            Loop

            TabPage7.Text = "Список катологов [" & CatList.Items.Count & "]"
            On Error Resume Next
            ' An empty combo box makes this index set fail, and Resume Next lets the navigation
            ' still run with whatever text the box holds.
            ToolStripComboBox1.SelectedIndex = 0
            On Error Resume Next
            wb.Navigate(ToolStripComboBox1.Text)
        End If

        If txt = "autocat" Then
            ' Each record is five fields: an address, three values for a1 to a3, and the catalog
            ' text for a4 and the catalog lists. A record whose fifth field is a brace adds
            ' nothing.
            Do Until EOF(d)
                Input(d, adres)
                Input(d, obcat)
                Input(d, krop)
                Input(d, polnop)
                Input(d, txt)
                If txt <> "{" And txt <> "}" Then
                    a1.Items.Add(obcat)
                    a2.Items.Add(krop)
                    a3.Items.Add(polnop)
                    a4.Items.Add(txt)
                    CatList.Items.Add(txt)
                    ToolStripComboBox1.Items.Add(txt)
                End If
            Loop

            TabPage7.Text = "Список катологов [" & CatList.Items.Count & "]"
        End If


        If txt = "{statey" Then
        Me.Text = "Управление текстами - [" & OpenFileDialog1.FileName & "]"
            Form2.ListBox1.Items.Clear()
            Form2.ListBox2.Items.Clear()
            Form2.ListBox3.Items.Clear()
            Form2.ListBox4.Items.Clear()
            Form2.ListBox5.Items.Clear()
            Form2.ListBox6.Items.Clear()
            Form2.ListBox7.Items.Clear()
            Form2.ListBox8.Items.Clear()
            Form2.ListBox9.Items.Clear()
            ' Each section is a tag, a count N and then N values. Fields that match no tag are
            ' passed over, so the loop moves forward until it meets the next tag.
            Do Until EOF(d)
                Input(d, txt)
                If txt = "{zagolovok" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        zagolovki.Items.Add(vrem)
                        ' The Form2 lists, cleared above, are filled in parallel.
                        Form2.ListBox1.Items.Add(vrem)
                    Next
                End If
                If txt = "{email" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        emaili.Items.Add(vrem)
                        Form2.ListBox2.Items.Add(vrem)
                    Next
                End If
                If txt = "{kr_op" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        kr_op.Items.Add(vrem)
                        Form2.ListBox3.Items.Add(vrem)
                    Next
                End If
                ' Each of the N long-description entries must start with a field whose first five
                ' characters, cut out through the obrabotka text box selection, are {stat. It then
                ' runs over fields up to a closing }. For the fields {stat, Hello, world, } the
                ' stored entry is " Hello world", with each part joined by a leading space. An
                ' entry that does not start with {stat still counts toward N but is not stored.
                If txt = "{poln_op" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem1)
                        obrabotka.Text = vrem1
                        obrabotka.SelectionStart = 0
                        obrabotka.SelectionLength = 5
                        obrabotka1 = obrabotka.SelectedText
                        If obrabotka1 = "{stat" And vrem1 <> "}" Then
                            Do Until vrem = "}"
                                Input(d, vrem)
                                If vrem = "}" Then
                                    Exit Do
                                End If
                                vrem2 = vrem2 + " " + vrem
                            Loop
100:
                            poln_op.Items.Add(vrem2)
                            Form2.ListBox4.Items.Add(vrem2)
                            vrem2 = ""
                            vrem = ""
                        End If
                    Next
                End If
                If txt = "{keywords" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        keywordi.Items.Add(vrem)
                        Form2.ListBox5.Items.Add(vrem)
                    Next
                End If
                If txt = "{name" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        namei.Items.Add(vrem)
                        Form2.ListBox6.Items.Add(vrem)
                    Next
                End If
                If txt = "{links" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        linki.Items.Add(vrem)
                        Form2.ListBox7.Items.Add(vrem)
                    Next
                End If
                If txt = "{company" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        compani.Items.Add(vrem)
                        Form2.ListBox8.Items.Add(vrem)
                    Next
                End If
                If txt = "{telephone" And txt <> "}" Then
                    Input(d, i1)
                    For i = 1 To i1
                        Input(d, vrem)
                        telephoni.Items.Add(vrem)
                        Form2.ListBox9.Items.Add(vrem)
                    Next
                End If
            Loop
            ' Selects the first item of every list. Under the GoTo 1 handler, an empty list makes
            ' its assignment throw and jump to label 1, so none of the text boxes below are
            ' filled.
            zagolovki.SelectedIndex = 0
            emaili.SelectedIndex = 0
            kr_op.SelectedIndex = 0
            poln_op.SelectedIndex = 0
            keywordi.SelectedIndex = 0
            namei.SelectedIndex = 0
            linki.SelectedIndex = 0
            compani.SelectedIndex = 0
            telephoni.SelectedIndex = 0

            ' A ListBox's Text is its selected item, so each text box receives the first value of
            ' its list.
            Text3.Text = zagolovki.Text
            Text1.Text = emaili.Text
            Text4.Text = kr_op.Text
            Text5.Text = poln_op.Text
            Text2.Text = keywordi.Text
            Text7.Text = namei.Text
            Text6.Text = linki.Text
            Text8.Text = compani.Text
            Text9.Text = telephoni.Text

            ' Every filled text box is passed to ReplaceAll with the backtick, Chr(96), and the
            ' comma, Chr(44).
            Call ReplaceAll(Text3.Text, Chr(96), Chr(44))
            Call ReplaceAll(Text1.Text, Chr(96), Chr(44))
            Call ReplaceAll(Text4.Text, Chr(96), Chr(44))

            Call ReplaceAll(Text5.Text, Chr(96), Chr(44))
            Call ReplaceAll(Text2.Text, Chr(96), Chr(44))

            Call ReplaceAll(Text7.Text, Chr(96), Chr(44))
            Call ReplaceAll(Text6.Text, Chr(96), Chr(44))
            Call ReplaceAll(Text8.Text, Chr(96), Chr(44))
            Call ReplaceAll(Text9.Text, Chr(96), Chr(44))


        End If
1:
        ' Reached both after a normal load and from every error jump above, so the file is
        ' closed either way.
        FileClose(d)
        ' Runs on every path, including a cancelled dialog, a read error or an unrecognised first
        ' field.
        reload_text()
    End Sub

    Private Sub СохранитьToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СохранитьToolStripMenuItem1.Click

    End Sub


    Private Sub УспешныеКаталогиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


End Class
