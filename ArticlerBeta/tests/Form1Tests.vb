''' <summary>The main window's jobs, through the program's default Form1.</summary>
Public Class Form1Tests

    ''' <summary>
    ''' Clearing first means the list holds exactly the given items, whatever an earlier step left
    ''' in it.
    ''' </summary>
    Private Shared Sub Fill(ByVal list As ListBox, ByVal ParamArray items() As String)
        list.Items.Clear()
        list.Items.AddRange(items)
    End Sub

    ''' <summary>Gives each of Form2's nine lists the items "L&lt;n&gt;a`x" and "L&lt;n&gt;b".</summary>
    Private Shared Sub FillPhrases()
        Dim f2 = Forms.Form2
        Dim lists = {f2.ListBox1, f2.ListBox2, f2.ListBox3, f2.ListBox4, f2.ListBox5, f2.ListBox6, f2.ListBox7, f2.ListBox8, f2.ListBox9}
        For i = 0 To 8
            ' & binds more loosely than +, so this is "L" & (i + 1): for i = 0 the items are
            ' "L1a`x" and "L1b". The backquote lets the tests check that fields show it as a comma
            ' while the lists keep it.
            Fill(lists(i), "L" & i + 1 & "a`x", "L" & i + 1 & "b")
        Next
    End Sub

    ''' <summary>The nine fields in the order of Form2's lists.</summary>
    Private Shared Function Fields() As String
        Dim f = Forms.Form1
        ' The order follows Form2's lists: title, e-mail, short and full description, keywords,
        ' name, link, company and phone. Nine empty fields give "||||||||", eight separators.
        Return String.Join("|", {f.Text3.Text, f.Text1.Text, f.Text4.Text, f.Text5.Text, f.Text2.Text, f.Text7.Text, f.Text6.Text, f.Text8.Text, f.Text9.Text})
    End Function

    <Fact>
    Sub OpenCatalogListFromTxt()
        Run(Sub()
                Dim f = Forms.Form1
                ' Two lines with a trailing line break give two catalogs, not a third empty one.
                ' The combo box mirrors the list and selects its first entry, and the tab title
                ' shows the count in brackets.
                ClickWithFile(f.БазуКаталоговВTxtToolStripMenuItem, f.OpenFileDialog1, TempFile("http://a/" & vbCrLf & "http://b/" & vbCrLf))
                Assert.Equal("http://a/|http://b/", Items(f.CatList))
                Assert.Equal(2, f.ToolStripComboBox1.Items.Count)
                Assert.Equal(0, f.ToolStripComboBox1.SelectedIndex)
                Assert.Equal("Список катологов [2]", f.TabPage7.Text)
            End Sub)
    End Sub

    <Fact>
    Sub OpenProjectOfEachKind()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                ' A "cat" project lists catalog URLs between "{" and "}" lines.
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, TempFile("cat" & vbCrLf & "{" & vbCrLf & "http://c1/" & vbCrLf & "http://c2/" & vbCrLf & "}" & vbCrLf))
                Assert.Equal("http://c1/|http://c2/", Items(f.CatList))
                Assert.Equal("Список катологов [2]", f.TabPage7.Text)

                ' An "autocat" line holds comma-separated fields. The first field is not checked;
                ' the next three fill a1 to a3, and the URL goes to a4 and is appended to the
                ' catalogs already loaded, as the next assertion shows.
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, TempFile("autocat" & vbCrLf & "adr,rubric,short,full,http://x/" & vbCrLf))
                Assert.Equal("rubric|short|full|http://x/", String.Join("|", Items(f.a1), Items(f.a2), Items(f.a3), Items(f.a4)))
                Assert.Equal("http://c1/|http://c2/|http://x/", Items(f.CatList))

                ' A "statey" project has one "{name" section per list: a count line, the items,
                ' then "}". The full descriptions are nested one level deeper in a "{stat0" block.
                Dim file = TempFile(String.Join(vbCrLf, "{statey", "{zagolovok", "2", "T`1", "T2", "}", "{email", "1", "e`x", "}", "{kr_op", "1", "k`1", "}",
                                                "{poln_op", "1", "{stat0", "full`text", "}", "}", "{keywords", "1", "kw", "}", "{name", "1", "n", "}",
                                                "{links", "1", "l", "}", "{company", "1", "co", "}", "{telephone", "1", "t", "}", "}"))
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, file)
                ' The lists keep the backquote, while the fields built from their first items show
                ' commas instead, as the assertion on Fields shows.
                Assert.Equal("T`1|T2", Items(f.zagolovki))
                Assert.Equal("T`1|T2", Items(Forms.Form2.ListBox1))
                ' The full description keeps a leading space.
                Assert.Equal(" full`text", Items(Forms.Form2.ListBox4))
                Assert.Equal("T,1|e,x|k,1| full,text|kw|n|l|co|t", Fields())
                Assert.Equal("Управление текстами - [" & file & "]", f.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ProjectSavedAndOpenedAgainKeepsCommas()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                Forms.Form3.companys.Text = "Рога, Копыта"
                Dim file = TempFile()
                ' Saving from Form3 and opening the file again must give the comma back. The save
                ' test below shows that a comma is written as a backquote.
                ClickWithFile(Forms.Form3.ToolStripButton3, Forms.Form3.SaveFileDialog1, file)
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, file)
                Assert.Equal("Рога, Копыта", f.Text8.Text)
            End Sub)
    End Sub

    <Fact>
    Sub OpeningASecondProjectReplacesThePhrases()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                ' The same structure written on one line with commas between the tokens. Opening
                ' the second file leaves only "second", so the lists are replaced rather than
                ' appended to.
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, TempFile("{statey,{zagolovok,1,first,},}"))
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, TempFile("{statey,{zagolovok,1,second,},}"))
                Assert.Equal("second", Items(Forms.Form2.ListBox1))
            End Sub)
    End Sub

    <Fact>
    Sub SaveProjectWritesWhatTheForm3BoxesHold()
        Run(Sub()
                Dim f = Forms.Form1
                Dim file = TempFile("old")
                ' "stale" in Form2 must not reach the file, because the save writes Form3's boxes.
                Fill(Forms.Form2.ListBox1, "stale")
                Forms.Form3.telephone.Text = ""
                Forms.Form3.SaveFileDialog1.FileName = file
                Answer()
                ' With the phone box empty, the save leaves the existing file exactly as it was.
                f.ПроектToolStripMenuItem1.PerformClick()
                Assert.Equal("old", IO.File.ReadAllText(file))
                IO.File.Delete(file)

                Forms.Form3.telephone.Text = "444"
                Forms.Form3.zag.Text = "new,title"
                ClickWithFile(f.ПроектToolStripMenuItem1, Forms.Form3.SaveFileDialog1, file)
                Dim lines = IO.File.ReadAllLines(file)
                ' Counts are written as " 1 " with spaces, and "new,title" is written as
                ' "new`title". The e-mail "123" is whatever Form3's box already holds, since this
                ' test never sets it.
                Assert.Equal({"{statey", "{zagolovok", " 1 ", "new`title", "}", "{email", " 1 ", "123", "}"}, lines.Take(9))
                ' The first nine lines are taken above, and the short-description section takes
                ' four more ("{kr_op", count, item, "}"). That puts the full-description section
                ' at 9 + 4 = 13.
                Assert.Equal({"{poln_op", " 1 ", "{stat0", "333", "}", "}"}, lines.Skip(13).Take(6))
            End Sub)
    End Sub

    <Fact>
    Sub TextManagementFillsForm3FromForm2()
        Run(Sub()
                FillPhrases()
                Forms.Form1.УправлениеТекстамиToolStripMenuItem.PerformClick()
                Dim f3 = Forms.Form3
                Assert.True(f3.Visible)
                ' Each Form3 box receives its list's items joined by line breaks, with backquotes
                ' shown as commas.
                Assert.Equal("L1a,x" & vbCrLf & "L1b", f3.zag.Text)
                Assert.Equal("L2a,x" & vbCrLf & "L2b", f3.email.Text)
                Assert.Equal("L4a,x" & vbCrLf & "L4b", f3.pop.Text)
            End Sub)
    End Sub

    <Fact>
    Sub NextInOrderAdvancesThePhrasesEveryStep()
        Run(Sub()
                Dim f = Forms.Form1
                FillPhrases()
                Fill(f.CatList, "c1", "c2", "c3")
                f.ToolStripButton4.PerformClick()
                ' With nothing selected yet, the first step goes to catalog 0 and every field
                ' takes its list's first item.
                Assert.Equal(0, f.CatList.SelectedIndex)
                Assert.Equal("c1", f.ToolStripComboBox1.Text)
                Assert.Equal("L1a,x|L2a,x|L3a,x|L4a,x|L5a,x|L6a,x|L7a,x|L8a,x|L9a,x", Fields())
                f.ToolStripButton4.PerformClick()
                f.ToolStripButton4.PerformClick()
                ' After three steps the catalog is at index 2, but the two-item lists stay on "b"
                ' instead of wrapping round to "a".
                Assert.Equal("L1b|L2b|L3b|L4b|L5b|L6b|L7b|L8b|L9b", Fields())
                ' On the last catalog, Next is disabled and Back is enabled.
                Assert.False(f.ToolStripButton4.Enabled)
                Assert.True(f.ToolStripButton3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub NextInOrderWithAStepOfThreeChangesPhrasesEveryThirdPage()
        Run(Sub()
                Dim f = Forms.Form1
                FillPhrases()
                Fill(f.CatList, "c1", "c2", "c3", "c4")
                f.NumericUpDown1.Value = 3
                f.ToolStripButton4.PerformClick()
                f.ToolStripButton4.PerformClick()
                ' Label30 counts the steps since the phrases last changed. After two of the three
                ' steps it shows 2 and the fields are still empty.
                Assert.Equal("2", f.Label30.Text)
                Assert.Equal("||||||||", Fields())
                f.ToolStripButton4.PerformClick()
                ' The third step fills the fields and resets the count to 0.
                Assert.Equal("0", f.Label30.Text)
                Assert.Equal("L1a,x", f.Text3.Text)
            End Sub)
    End Sub

    <Fact>
    Sub NextAtRandomTakesEveryFieldFromForm2()
        Run(Sub()
                Dim f = Forms.Form1
                FillPhrases()
                ' ListBox2 is cut to one item, so the random pick for that list has only one
                ' choice.
                Fill(Forms.Form2.ListBox2, "L2a`x")
                Fill(f.CatList, "c1", "c2")
                f.RadioButton1.Checked = True
                f.ToolStripButton4.PerformClick()
                Assert.DoesNotContain("`", Fields())
                Dim values = Fields().Split("|"c)
                For i = 0 To 8
                    ' Each field starts with its own list's number, so every field is drawn from
                    ' the matching list.
                    Assert.StartsWith("L" & i + 1, values(i))
                Next
                Assert.Contains(f.Text5.Text, {"L4a,x", "L4b"})
            End Sub)
    End Sub

    <Fact>
    Sub NextAtRandomGoesOnWithoutFullDescriptions()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "c1", "c2")
                f.RadioButton1.Checked = True
                ' This test fills none of the phrase lists, and a random step must still move to
                ' catalog 0.
                f.ToolStripButton4.PerformClick()
                Assert.Equal(0, f.CatList.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Sub NextAtRandomKeepsALockedField()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                FillPhrases()
                Fill(f.CatList, "c1", "c2")
                f.RadioButton1.Checked = True
                f.Text3.Text = "mine"
                ' Button5 locks the title field and turns red. Its second click unlocks it and
                ' restores LightSteelBlue.
                f.Button5.PerformClick()
                Assert.Equal(Color.Red, f.Button5.BackColor)
                f.ToolStripButton4.PerformClick()
                ' The locked title keeps the typed text, while the unlocked e-mail is still drawn
                ' from list 2.
                Assert.Equal("mine", f.Text3.Text)
                Assert.StartsWith("L2", f.Text1.Text)
                f.Button5.PerformClick()
                Assert.Equal(Color.LightSteelBlue, f.Button5.BackColor)
            End Sub)
    End Sub

    <Fact>
    Sub BackStepsToThePreviousCatalogAndStopsAtTheFirst()
        Run(Sub()
                Dim f = Forms.Form1
                FillPhrases()
                Fill(Forms.Form2.ListBox2, "L2a`x")
                Fill(f.CatList, "c1", "c2", "c3")
                f.CatList.SelectedIndex = 2
                ' In sequential mode, Back goes from c3 to c2 and stays enabled because c1 is
                ' still before it.
                f.ToolStripButton3.PerformClick()
                Assert.Equal("c2", f.ToolStripComboBox1.Text)
                Assert.True(f.ToolStripButton3.Enabled)
                f.RadioButton1.Checked = True
                f.ToolStripButton3.PerformClick()
                Assert.Equal(0, f.CatList.SelectedIndex)
                Assert.False(f.ToolStripButton3.Enabled)
                Assert.StartsWith("L1", f.Text3.Text)
                ' List 2 has a single item, so the random step back must give exactly "L2a,x".
                Assert.Equal("L2a,x", f.Text1.Text)
                f.ToolStripButton3.Enabled = True
                ' Back is forced on at index 0: the click stays on the first catalog and disables
                ' Back again.
                f.ToolStripButton3.PerformClick()
                Assert.Equal(0, f.CatList.SelectedIndex)
                Assert.False(f.ToolStripButton3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub StartGoesToTheFirstCatalogAndEachChoiceSetsBackAndNext()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "c1", "c2")
                ' Changing the selection alone updates both buttons. Index 1 is the last of two
                ' catalogs, so Next is off and Back is on.
                f.CatList.SelectedIndex = 1
                Assert.False(f.ToolStripButton4.Enabled)
                Assert.True(f.ToolStripButton3.Enabled)
                f.ToolStripButton5.PerformClick()
                Assert.Equal(0, f.CatList.SelectedIndex)
                Assert.Equal("c1", f.ToolStripComboBox1.Text)
                Assert.True(f.ToolStripButton4.Enabled)
                Assert.False(f.ToolStripButton3.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub PhraseButtonsStepEveryListAndStopAtItsEnds()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                FillPhrases()
                Forms.Form2.ListBox1.Items.Add("L1c")
                f.Button10.PerformClick()
                Assert.Equal("L2a,x", f.Text1.Text)
                f.Button10.PerformClick()
                f.Button10.PerformClick()
                Assert.Equal("L1c", f.Text3.Text)
                Assert.Equal("L2b", f.Text1.Text)
                f.Button9.PerformClick()
                f.Button9.PerformClick()
                Assert.Equal("L1a,x|L2a,x|L3a,x|L4a,x|L5a,x|L6a,x|L7a,x|L8a,x|L9a,x", Fields())
            End Sub)
    End Sub

    <Fact>
    Sub SuccessAndFailureRecordTheCatalogAndMoveOn()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "c1", "c2", "c3")
                f.CatList.SelectedIndex = 0
                ' Success records the current catalog in ListBox12, updates that tab's count and
                ' moves to the next catalog.
                f.УспешноToolStripMenuItem.PerformClick()
                Assert.Equal("c1", Items(f.ListBox12))
                Assert.Equal("Успешно [1]", f.TabPage5.Text)
                ' Failure does the same with ListBox13 for c2, leaving the selection on c3 at
                ' index 2.
                f.ToolStripButton7.PerformClick()
                Assert.Equal("c2", Items(f.ListBox13))
                Assert.Equal("Не добавлено [1]", f.TabPage6.Text)
                Assert.Equal(2, f.CatList.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Sub SuccessOnTheLastCatalogRecordsItAndStays()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "c1", "c2")
                f.CatList.SelectedIndex = 1
                ' On the last catalog, success still records it but the selection stays at index
                ' 1.
                f.ToolStripButton6.PerformClick()
                Assert.Equal("c2", Items(f.ListBox12))
                Assert.Equal(1, f.CatList.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteRemovesTheCatalogAndSelectsTheNext()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "a", "b", "c")
                f.CatList.SelectedIndex = 1
                ' After deleting "b", index 1 holds "c", which becomes the selection. Deleting
                ' does not touch the black list.
                f.УдалитьToolStripMenuItem.PerformClick()
                Assert.Equal("a|c", Items(f.CatList))
                Assert.Equal("c", f.CatList.Text)
                Assert.Equal(0, f.Black.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub BlacklistMovesTheCatalogIntoBlack()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                f.TabControl1.SelectedIndex = 1
                Fill(f.CatList, "a", "b", "c")
                f.CatList.SelectedIndex = 1
                ' Blacklisting moves the selected catalog from CatList into Black and updates that
                ' tab's count.
                f.Button8.PerformClick()
                Assert.Equal("a|c", Items(f.CatList))
                Assert.Equal("b", Items(f.Black))
                Assert.Equal("Чёрный список [1]", f.TabPage8.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteAndBlacklistTakeTheLastCatalogAndBlacklistNeedsOne()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "a", "b", "c")
                ' With no catalog selected, blacklisting adds nothing.
                f.ВЧёрныйСписокToolStripMenuItem.PerformClick()
                Assert.Equal(0, f.Black.Items.Count)
                f.CatList.SelectedIndex = 2
                f.ВЧёрныйСписокToolStripMenuItem.PerformClick()
                Assert.Equal("c", Items(f.Black))
                Assert.Equal("Чёрный список [1]", f.TabPage8.Text)
                f.CatList.SelectedIndex = 1
                ' "c" is already gone, so index 1 is now the last entry, and deleting it leaves
                ' only "a".
                f.УдалитьToolStripMenuItem.PerformClick()
                Assert.Equal("a", Items(f.CatList))
            End Sub)
    End Sub

    <Fact>
    Sub FilterRemovesEveryBlacklistedCatalog()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "a", "b", "c", "d", "e")
                ' An empty black list leaves the catalogs untouched.
                f.ФильтроватьПоЧёрномуСпискуToolStripMenuItem.PerformClick()
                Assert.Equal("a|b|c|d|e", Items(f.CatList))
                Fill(f.Black, "b", "c", "e")
                ' "b" and "c" are neighbours and "e" is last, so removing them covers adjacent
                ' matches and the end of the list.
                f.ФильтроватьПоЧёрномуСпискуToolStripMenuItem.PerformClick()
                Assert.Equal("a|d", Items(f.CatList))
            End Sub)
    End Sub

    <Fact>
    Sub EachExportWritesItsListOneEntryALine()
        Run(Sub()
                Dim f = Forms.Form1
                Fill(f.CatList, "c1", "c2")
                Fill(f.ListBox12, "s1")
                Fill(f.ListBox13, "u1", "u2")
                Fill(f.Black, "b1")
                Dim menus = {f.ВсюToolStripMenuItem, f.УспешныеToolStripMenuItem, f.НеДобавленныеToolStripMenuItem1, f.ЧёрныйСписокToolStripMenuItem1, f.БазуКаталоговToolStripMenuItem}
                Dim lists = {f.CatList, f.ListBox12, f.ListBox13, f.Black, f.CatList}
                ' Menus and lists are paired by index. The catalog list is exported by two menus,
                ' the first and the last.
                For i = 0 To 4
                    Dim file = TempFile()
                    ClickWithFile(menus(i), f.SaveFileDialog1, file)
                    Assert.Equal(Items(lists(i)), String.Join("|", IO.File.ReadAllLines(file)))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub CancelledDialogsReadAndWriteNothing()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                Fill(f.CatList, "c1")
                Dim file = TempFile("kept")
                ' A cancelled save leaves the file's old content.
                ClickWithFile(f.ВсюToolStripMenuItem, f.SaveFileDialog1, file, cancel:=True)
                Assert.Equal("kept", IO.File.ReadAllText(file))
                ClickWithFile(f.БазуКаталоговВTxtToolStripMenuItem, f.OpenFileDialog1, file, cancel:=True)
                Assert.Equal("c1", Items(f.CatList))
                Fill(f.zagolovki, "z")
                ' Each cancelled open leaves the catalogs and titles as they were.
                ClickWithFile(f.ПроектToolStripMenuItem, f.OpenFileDialog1, file, cancel:=True)
                Assert.Equal("z", Items(f.zagolovki))
            End Sub)
    End Sub

    <Fact>
    Sub ClickOnAFieldCopiesItToTheClipboard()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                f.Text6.Text = "http://my.example/"
                ' Control has no public way to raise MouseClick, so its protected OnMouseClick is
                ' called through reflection with one left click at (1, 1).
                GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(f.Text6, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
                Assert.Equal("http://my.example/", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Sub CatalogMenuShowsOnlyOnTheCatalogTab()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                ' The catalog menu is available only while tab index 1 is selected.
                Assert.False(f.КаталогиToolStripMenuItem.Available)
                f.TabControl1.SelectedIndex = 1
                Assert.True(f.КаталогиToolStripMenuItem.Available)
                f.TabControl1.SelectedIndex = 2
                Assert.False(f.КаталогиToolStripMenuItem.Available)
            End Sub)
    End Sub

    <Fact>
    Sub SettingsMenuShowsTheSettingsTab()
        Run(Sub()
                Dim f = Forms.Form1
                f.НастройкиToolStripMenuItem1.PerformClick()
                Assert.Same(f.TabPage4, f.TabControl1.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Sub TypingInAFieldRefreshesHtmlAndBB()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                f.Text5.Focus()
                ' Each key reaches the field as a WM_CHAR message, as from the keyboard.
                Dim wndProc = GetType(TextBoxBase).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                For Each c As Char In "<b>x</b>"
                    wndProc.Invoke(f.Text5, {Message.Create(f.Text5.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
                Next
                ' Lets the work queued by the typed keys run before the fields are checked.
                Application.DoEvents()
                Assert.Equal("<b>x</b>", f.Text5.Text)
                Assert.Equal("<b>x</b>", f.html.Text)
                ' bb gets the BBCode form, and the typing field must keep the focus.
                Assert.Equal("[b]x[/b]", f.bb.Text)
                Assert.True(f.Text5.Focused)
            End Sub)
    End Sub

    <Fact>
    Sub ClosingSavesTheListsBesideTheProgram()
        Run(Sub()
                ' The program's folder is the one of the running exe: here the test host's.
                Dim baze = Path.Combine(Application.StartupPath, "baze")
                ' The test deletes the folder at the end only if it created the folder here.
                Dim made = Not Directory.Exists(baze)
                Directory.CreateDirectory(baze)
                Dim f = Forms.Form1
                f.Show()
                Fill(f.Black, "b1", "b2")
                Fill(f.ListBox12, "s1")
                Fill(f.ListBox13, "u1")
                Fill(f.CatList, "c1", "c2", "c3")
                ' Closing the window writes the black list, the successful and unsuccessful lists
                ' and the catalogs, one entry per line.
                f.Close()
                Assert.Equal({"b1", "b2"}, IO.File.ReadAllLines(Path.Combine(baze, "black_list.txt")))
                Assert.Equal({"s1"}, IO.File.ReadAllLines(Path.Combine(baze, "successfull.txt")))
                Assert.Equal({"u1"}, IO.File.ReadAllLines(Path.Combine(baze, "unsuccessfull.txt")))
                Assert.Equal({"c1", "c2", "c3"}, IO.File.ReadAllLines(Path.Combine(baze, "temp_cat.txt")))
                If made Then Directory.Delete(baze, True)
            End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheProgramAndCloses()
        Run(Sub()
                Forms.Form1.ОПрограммеToolStripMenuItem.PerformClick()
                Dim a = Forms.about
                Assert.True(a.Visible)
                Assert.Equal("Articler Beta", a.Label1.Text)
                ' OK closes the About box, so it is no longer visible.
                a.Button1.PerformClick()
                Assert.False(a.Visible)
            End Sub)
    End Sub
End Class
