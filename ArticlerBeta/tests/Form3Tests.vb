''' <summary>Управление проектами (Form3) and its conversion partner frmHtmlToBB.</summary>
Public Class Form3Tests

    <Fact>
    Sub CreateClearsTheNineBoxes()
        Run(Sub()
                Dim f = Forms.Form3
                ' ToolStripButton1 is expected to leave each of the nine boxes empty, and the loop
                ' checks every one of them against the empty string.
                f.ToolStripButton1.PerformClick()
                For Each box In {f.zag, f.email, f.krop, f.pop, f.keywords, f.name, f.link, f.companys, f.telephone}
                    Assert.Equal("", box.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub SaveRefusesWhileABoxIsEmpty()
        Run(Sub()
                Dim f = Forms.Form3
                ' The file starts out holding "old", so if that text is still there after the
                ' click, the save wrote nothing.
                Dim file = TempFile("old")
                f.link.Text = ""
                f.SaveFileDialog1.FileName = file
                ' Closes the message box that the refused save is expected to show, so the click
                ' can return instead of waiting on a modal window.
                Answer()
                f.ToolStripButton3.PerformClick()
                Assert.Equal("old", IO.File.ReadAllText(file))
                ' A refused save also leaves the other boxes untouched: pop still holds the form's
                ' start text.
                Assert.Equal("333", f.pop.Text)
            End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheProjectFileAndClearsTheBoxes()
        Run(Sub()
                Dim f = Forms.Form3
                Dim file = TempFile()
                f.zag.Text = "a,b" & vbCrLf & "c"
                f.pop.Text = "p1,x" & vbCrLf & "p2"
                ' The dialog is cancelled: the boxes must keep their text and no file may appear.
                ClickWithFile(f.ToolStripButton3, f.SaveFileDialog1, file, cancel:=True)
                Assert.Equal("a,b" & vbCrLf & "c", f.zag.Text)
                Assert.False(IO.File.Exists(file))
                ' Accepted this time. Each box becomes a "{name", count, lines, "}" block, with
                ' commas turned into backticks. For example, zag "a,b" and "c" gives " 2 ", "a`b",
                ' "c". Each pop line is wrapped in its own {statN} block inside {poln_op}.
                ClickWithFile(f.ToolStripButton3, f.SaveFileDialog1, file)
                ' Counts are written as VB prints numbers, with a space on each side.
                Assert.Equal({"{statey", "{zagolovok", " 2 ", "a`b", "c", "}", "{email", " 1 ", "123", "}", "{kr_op", " 1 ", "222", "}",
                              "{poln_op", " 2 ", "{stat0", "p1`x", "}", "{stat1", "p2", "}", "}", "{keywords", " 1 ", "321", "}",
                              "{name", " 1 ", "555", "}", "{links", " 1 ", "444", "}", "{company", " 1 ", "444", "}",
                              "{telephone", " 1 ", "444", "}", "}"}, IO.File.ReadAllLines(file))
                Assert.Equal("", f.zag.Text)
                ' After a successful save, the boxes are cleared and Form2's list is empty.
                Assert.Equal(0, Forms.Form2.ListBox1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub EachLoadItemAppendsTheFileToItsBox()
        Run(Sub()
                Dim f = Forms.Form3
                ' The file holds a backtick so the test can see which box turns it back into a
                ' comma.
                Dim file = TempFile("x1`y" & vbCrLf & "x2")
                Dim items = {f.ЗаголовкиToolStripMenuItem, f.EmailыToolStripMenuItem, f.КраткиеОписанияToolStripMenuItem,
                             f.ПолныеОписанияToolStripMenuItem, f.КлючевыеСловаToolStripMenuItem, f.ИменаToolStripMenuItem, f.СсылкиToolStripMenuItem}
                Dim boxes = {f.zag, f.email, f.krop, f.pop, f.keywords, f.name, f.link}
                For i = 0 To items.Length - 1
                    boxes(i).Text = "old"
                    ClickWithFile(items(i), f.OpenFileDialog1, file)
                    ' Loading appends after a line break: "old" plus the two file lines. Only pop
                    ' turns the backtick into a comma, giving "x1,y"; the other boxes keep "x1`y".
                    Assert.Equal("old" & vbCrLf & If(boxes(i) Is f.pop, "x1,y", "x1`y") & vbCrLf & "x2", boxes(i).Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub CounterShowsTheLengthOfTheBoxEditedLast()
        Run(Sub()
                Dim f = Forms.Form3
                f.zag.Text = "abc"
                ' The counter follows the box edited last: "abc" in zag gives 3, then "12345" in
                ' telephone gives 5.
                Assert.Equal("3", f.ToolStripStatusLabel2.Text)
                f.telephone.Text = "12345"
                Assert.Equal("5", f.ToolStripStatusLabel2.Text)
            End Sub)
    End Sub

    <Fact>
    Sub HtmlToBBConvertsTheFullDescriptionIntoBB()
        Run(Sub()
                Forms.Form1.Text5.Text = "<script src=s.js></script></a> <b>B</b> <i>I</i> <u>U</u> <a href=x>L</a> <img src=p.png> <p>"
                Forms.frmHtmlToBB.Show()
                ' Angle brackets become square brackets. a href=x becomes [url=x] with its close
                ' as [/url], and img src=p.png becomes [img=p.png]. The leading </a> stays [/a],
                ' and script and p tags are only rebracketed.
                Assert.Equal("[script src=s.js][/script][/a] [b]B[/b] [i]I[/i] [u]U[/u] [url=x]L[/url] [img=p.png] [p]", Forms.Form1.bb.Text)
            End Sub)
    End Sub
End Class
