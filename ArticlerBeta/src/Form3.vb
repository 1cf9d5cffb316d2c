''' <summary>
''' Form3 keeps nine multi-line text boxes and moves their lines into the nine list boxes of the
''' default Form2 instance, pairing zag with ListBox1 through telephone with ListBox9. A status
''' label shows the character count of whichever box changed last. Saving checks that every box has
''' text, rebuilds Form2's lists from the boxes, then walks each list by its selection to write one
''' braced section per list to a text file. After saving, the boxes and lists are emptied. The menu
''' handlers append the fields of a chosen text file to one box each, so the lists pick up that
''' content only at the next copy or save.
''' </summary>
Public Class Form3
    ''' <summary>
    ''' Len counts every character, including the two of each CRLF, so "ab" + CRLF + "c" shows 5.
    ''' All nine handlers write to the same label, so it shows the length of the box edited last.
    ''' </summary>
    Private Sub zag_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zag.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(zag.Text)
    End Sub

    Private Sub email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles email.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(email.Text)
    End Sub

    Private Sub krop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles krop.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(krop.Text)
    End Sub

    Private Sub pop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pop.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(pop.Text)
    End Sub

    Private Sub keywords_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles keywords.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(keywords.Text)
    End Sub

    Private Sub name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles name.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(name.Text)
    End Sub

    Private Sub link_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles link.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(link.Text)
    End Sub

    Private Sub companys_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles companys.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(companys.Text)
    End Sub

    Private Sub telephone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telephone.TextChanged
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(telephone.Text)
    End Sub

    ''' <summary>
    ''' On load the label shows zag's length, which is what zag_TextChanged would show before any
    ''' edit.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ToolStripStatusLabel2.Text = Len(zag.Text)
    End Sub

    ''' <summary>
    ''' This is Friend so the save handler can call it. Clearing all nine lists first keeps repeated
    ''' calls from stacking duplicate items.
    ''' </summary>
    Friend Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Form2.ListBox1.Items.Clear()
        Form2.ListBox2.Items.Clear()
        Form2.ListBox3.Items.Clear()
        Form2.ListBox4.Items.Clear()
        Form2.ListBox5.Items.Clear()
        Form2.ListBox6.Items.Clear()
        Form2.ListBox7.Items.Clear()
        Form2.ListBox8.Items.Clear()
        Form2.ListBox9.Items.Clear()

        Dim index As Integer

        ''''''''''тут будем перегонять всё туда
        index = 0
        ' The loop bound is the character count, not the line count, so index runs past the last
        ' line. Lines(index) then raises, and Resume Next skips the whole Add. For "a" + CRLF +
        ' "b", TextLength is 4 and Lines has 2 entries, so indices 0 and 1 are added and 2 to 4
        ' are skipped. An empty box adds nothing, because Lines(0) already fails.
        For index = 0 To zag.TextLength
            On Error Resume Next
            Form2.ListBox1.Items.Add(zag.Lines(index))
        Next index

        index = 0
        ' Each later box follows the same pattern, feeding the list with the next number.
        For index = 0 To email.TextLength
            On Error Resume Next
            Form2.ListBox2.Items.Add(email.Lines(index))
        Next index
        index = 0

        For index = 0 To krop.TextLength
            On Error Resume Next
            Form2.ListBox3.Items.Add(krop.Lines(index))
        Next index
        index = 0

        For index = 0 To pop.TextLength
            On Error Resume Next
            Form2.ListBox4.Items.Add(pop.Lines(index))
        Next index
        index = 0

        For index = 0 To keywords.TextLength
            On Error Resume Next
            Form2.ListBox5.Items.Add(keywords.Lines(index))
        Next index
        index = 0

        For index = 0 To name.TextLength
            On Error Resume Next
            Form2.ListBox6.Items.Add(name.Lines(index))
        Next index
        index = 0

        For index = 0 To link.TextLength
            On Error Resume Next
            Form2.ListBox7.Items.Add(link.Lines(index))
        Next index
        index = 0

        For index = 0 To companys.TextLength
            On Error Resume Next
            Form2.ListBox8.Items.Add(companys.Lines(index))
        Next index
        index = 0

        For index = 0 To telephone.TextLength
            On Error Resume Next
            Form2.ListBox9.Items.Add(telephone.Lines(index))
        Next index
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        zag.Clear()
        email.Clear()
        krop.Clear()
        pop.Clear()
        keywords.Clear()
        name.Clear()
        link.Clear()
        companys.Clear()
        telephone.Clear()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Or evaluates every test. A single empty box stops the save before the dialog opens, so
        ' no file is created.
        If zag.Text = "" Or krop.Text = "" Or pop.Text = "" Or email.Text = "" Or keywords.Text = "" _
        Or name.Text = "" Or link.Text = "" Or companys.Text = "" Or telephone.Text = "" _
        Then

            ' The message text is read from ToolStripStatusLabel4, the same label that is made
            ' visible once a file name is chosen.
            MsgBox(ToolStripStatusLabel4.Text, MsgBoxStyle.Critical, "Articler")
            Exit Sub
        Else
            ' A cancel leaves the boxes and Form2's lists as they are.
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            ToolStripStatusLabel4.Visible = True

            ' Commas become backticks so that a line read back with Input, which splits fields at
            ' commas, stays whole. The project loader turns them back into commas.
            ReplaceAll(zag.Text, ",", "`")
            ReplaceAll(krop.Text, ",", "`")
            ReplaceAll(pop.Text, ",", "`")
            ReplaceAll(keywords.Text, ",", "`")
            ReplaceAll(email.Text, ",", "`")
            ReplaceAll(name.Text, ",", "`")
            ReplaceAll(link.Text, ",", "`")
            ReplaceAll(companys.Text, ",", "`")
            ReplaceAll(telephone.Text, ",", "`")
            ' The write loops read from Form2's lists, not from the boxes. Rebuilding the lists
            ' after the comma swap is therefore what carries the swapped text into the file.
            ToolStripButton2_Click(sender, e)
            On Error Resume Next
            ' Each write loop starts at the selected item and reads ListBox.Text, so every list
            ' must begin at index 0. Setting index 0 on an empty list raises, and Resume Next
            ' passes over it.
            Form2.ListBox1.SelectedIndex = 0
            Form2.ListBox2.SelectedIndex = 0
            Form2.ListBox3.SelectedIndex = 0
            Form2.ListBox4.SelectedIndex = 0
            Form2.ListBox5.SelectedIndex = 0
            Form2.ListBox6.SelectedIndex = 0
            Form2.ListBox7.SelectedIndex = 0
            Form2.ListBox8.SelectedIndex = 0
            Form2.ListBox9.SelectedIndex = 0


            Dim FF As Integer
            Dim i As Integer

            ' FreeFile returns an unused file number. FF keeps it for every write and for the
            ' close at label 99.
            FF = FreeFile()
            ' This jump covers only the open and the first section. From the first loop on, Resume
            ' Next is the active handler, so a later error skips one statement instead of jumping
            ' to 99.
            On Error GoTo 99
            FileOpen(FF, SaveFileDialog1.FileName, OpenMode.Output)
            ' The outer "{statey" block is closed by the final "}". Inside it, each section is a
            ' header line, the item count, the items one per line, then "}". The count tells a
            ' reader how many item lines follow.
            PrintLine(FF, "{statey")
            PrintLine(FF, "{zagolovok")
            PrintLine(FF, Form2.ListBox1.Items.Count)
            For i = 0 To Form2.ListBox1.Items.Count - 1
                PrintLine(FF, Form2.ListBox1.Text)
                On Error Resume Next
                ' Advancing past the last item raises, Resume Next skips it, and the loop ends
                ' because i has reached Count - 1. With 3 items, items 0, 1 and 2 are printed, and
                ' only the third increment fails.
                Form2.ListBox1.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{email")
            PrintLine(FF, Form2.ListBox2.Items.Count)
            For i = 0 To Form2.ListBox2.Items.Count - 1
                PrintLine(FF, Form2.ListBox2.Text)
                On Error Resume Next
                Form2.ListBox2.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{kr_op")
            PrintLine(FF, Form2.ListBox3.Items.Count)
            For i = 0 To Form2.ListBox3.Items.Count - 1
                PrintLine(FF, Form2.ListBox3.Text)
                On Error Resume Next
                Form2.ListBox3.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{poln_op")
            PrintLine(FF, Form2.ListBox4.Items.Count)
            For i = 0 To Form2.ListBox4.Items.Count - 1
                ' Unlike the other sections, each pop item gets its own numbered block. Two items
                ' write "{stat0", the item, "}", then "{stat1", the item, "}", between the count
                ' and the section's closing brace.
                PrintLine(FF, "{stat" & i)
                PrintLine(FF, Form2.ListBox4.Text)
                On Error Resume Next
                Form2.ListBox4.SelectedIndex += 1
                PrintLine(FF, "}")
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{keywords")
            PrintLine(FF, Form2.ListBox5.Items.Count)
            For i = 0 To Form2.ListBox5.Items.Count - 1
                PrintLine(FF, Form2.ListBox5.Text)
                On Error Resume Next
                Form2.ListBox5.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{name")
            PrintLine(FF, Form2.ListBox6.Items.Count)
            For i = 0 To Form2.ListBox6.Items.Count - 1
                PrintLine(FF, Form2.ListBox6.Text)
                On Error Resume Next
                Form2.ListBox6.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{links")
            PrintLine(FF, Form2.ListBox7.Items.Count)
            For i = 0 To Form2.ListBox7.Items.Count - 1
                PrintLine(FF, Form2.ListBox7.Text)
                On Error Resume Next
                Form2.ListBox7.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{company")
            PrintLine(FF, Form2.ListBox8.Items.Count)
            For i = 0 To Form2.ListBox8.Items.Count - 1
                PrintLine(FF, Form2.ListBox8.Text)
                On Error Resume Next
                Form2.ListBox8.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            PrintLine(FF, "{telephone")
            PrintLine(FF, Form2.ListBox9.Items.Count)
            For i = 0 To Form2.ListBox9.Items.Count - 1
                PrintLine(FF, Form2.ListBox9.Text)
                On Error Resume Next
                Form2.ListBox9.SelectedIndex += 1
            Next
            PrintLine(FF, "}")
            ' This brace closes the outer "{statey" block opened first.
            PrintLine(FF, "}")
99:
            ' Runs both after a write and after a failed open or write; the file is closed either
            ' way. Clearing the boxes first means Form2's lists are rebuilt empty. On Error GoTo -1
            ' ends an error's handling, so that Resume Next below covers the empty lists.
            FileClose(FF)
            On Error GoTo -1
            ToolStripButton1_Click(sender, e)
            ToolStripButton2_Click(sender, e)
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

        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Cancelling the dialog blanks FileName, so FileOpen fails, control jumps to 99, and zag is
    ''' left unchanged. Input reads one comma- or line-delimited field per call, so a file line
    ''' "a,b" adds two lines. Each field is prefixed with CRLF. An empty box that reads "x"
    ''' therefore becomes CRLF + "x", whose first line is empty, and that empty line later becomes
    ''' ListBox1's first item.
    ''' </summary>
    Private Sub ЗаголовкиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ЗаголовкиToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            zag.Text = zag.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:

    End Sub

    ''' <summary>
    ''' This uses the same read-and-append pattern as the zag loader. Fields are split at commas, so
    ''' a line holding "a,b" lands in email as two lines.
    ''' </summary>
    Private Sub EmailыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailыToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            email.Text = email.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:

    End Sub

    ''' <summary>
    ''' This uses the same pattern, appending fields to krop. A cancelled dialog leaves krop
    ''' untouched.
    ''' </summary>
    Private Sub КраткиеОписанияToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles КраткиеОписанияToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            krop.Text = krop.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:
    End Sub

    ''' <summary>
    ''' This uses the same pattern for pop. Unlike the loaders above it, it also runs a
    ''' backtick-to-comma pass once reading stops.
    ''' </summary>
    Private Sub ПолныеОписанияToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ПолныеОписанияToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            pop.Text = pop.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:
        ' This comes after label 99, so it runs on a completed read, a cancelled dialog and a
        ' failed open alike. Every backtick in pop, old text included, is turned back into a
        ' comma.
        ReplaceAll(pop.Text, "`", ",")
    End Sub

    ''' <summary>
    ''' This uses the same pattern for keywords. Text already in the box stays, and each field read
    ''' adds one more line.
    ''' </summary>
    Private Sub КлючевыеСловаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles КлючевыеСловаToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            keywords.Text = keywords.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:
    End Sub

    ''' <summary>
    ''' This uses the same pattern for name. The box is never cleared first, so loading twice
    ''' appends the file's fields twice.
    ''' </summary>
    Private Sub ИменаToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ИменаToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            name.Text = name.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:
    End Sub

    ''' <summary>
    ''' This uses the same pattern for link. Because fields split at commas, a file line with commas
    ''' becomes several lines in link.
    ''' </summary>
    Private Sub СсылкиToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СсылкиToolStripMenuItem.Click
        Dim temp As String
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""
        Dim FF As Integer

        FF = FreeFile()
        On Error GoTo 99
        FileOpen(FF, OpenFileDialog1.FileName, OpenMode.Input)
        While Not EOF(FF)
            Input(FF, temp)
            link.Text = link.Text & vbCrLf & temp
        End While
        FileClose(FF)

99:
    End Sub

End Class
