''' <summary>The jobs that load pages, through the stand-in web engine (stubs/MonoWebKit).</summary>
Public Class WebTests

    ''' <summary>A page made for the test, as a file:// address.</summary>
    Private Shared Function Page(ByVal title As String, ByVal body As String) As String
        ' The title is what the window caption shows once the page loads, which is what the tests
        ' wait on.
        Dim file = TempFile("<html><head><title>" & title & "</title></head><body>" & body & "</body></html>")
        Return New Uri(file).AbsoluteUri
    End Function

    ''' <summary>Starts a listener on 127.0.0.1 that keeps the first request's body and answers it.</summary>
    Private Shared Function Listen(ByVal received As Text.StringBuilder) As Net.HttpListener
        ' Port 0 makes the system choose a free port. The probe is stopped right away so that
        ' HttpListener can bind that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim listener As New Net.HttpListener()
        ' HttpListener prefixes must end with a slash. Form actions built from this prefix then
        ' post to paths below it.
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        ' Only one BeginGetContext is made, so only the first request is read and answered.
        listener.BeginGetContext(Sub(ar)
                                     Dim c = listener.EndGetContext(ar)
                                     Dim body = New StreamReader(c.Request.InputStream).ReadToEnd()
                                     ' The answer page has the title "Принято", so a test knows
                                     ' the submission went through when the window caption shows
                                     ' it.
                                     Dim answer = Text.Encoding.UTF8.GetBytes("<html><head><title>Принято</title></head><body>ok</body></html>")
                                     c.Response.OutputStream.Write(answer, 0, answer.Length)
                                     c.Response.Close()
                                     ' The callback runs on a thread other than the test's, so the
                                     ' append is done under a lock on the builder.
                                     SyncLock received
                                         ' Recorded as "METHOD path body", for example "POST /add
                                         ' email=...".
                                         received.Append(c.Request.HttpMethod & " " & c.Request.Url.AbsolutePath & " " & body)
                                     End SyncLock
                                 End Sub, Nothing)
        Return listener
    End Function

    Private Shared Function SubmitPage(ByVal listener As Net.HttpListener) As String
        ' The form posts to the listener's /add. It mixes a typed text input, an untyped input,
        ' inputs that already have values (captcha, hidden, checked checkbox), a textarea and a
        ' named submit. Together these show which fields filling sets and which ones sending
        ' delivers.
        Return Page("Форма", "<form action=""" & listener.Prefixes.First() & "add"" method=""post"">" &
                    "<input type=""text"" name=""email""><input name=""site_title""><input name=""captcha"" value=""7"">" &
                    "<input type=""hidden"" name=""form_key"" value=""k1""><input type=""checkbox"" name=""agree_site_rules"" value=""yes"" checked>" &
                    "<textarea name=""full_description""></textarea><input type=""submit"" name=""go"" value=""Send""></form>")
    End Function

    <Fact>
    Sub ChoosingACatalogLoadsItsPage()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                ' The page becomes a catalog entry; selecting it is what starts the load.
                f.CatList.Items.Add(Page("Каталог один", "<p>hello</p>"))
                f.CatList.SelectedIndex = 0
                WaitFor(Function() f.Text = "Articler Beta - [Каталог один]")
                Assert.Contains("<p>hello</p>", f.txt.Text)
            End Sub, pages:=True)
    End Sub

    <Fact>
    Sub KeywordCheckBlacklistsTheCatalogAndLoadsTheNext()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                ' With CheckBox1 on, P1's text "Размещение платное" moves it from CatList to
                ' Black. P2 is then loaded, leaving one catalog, and the tab title shows the black
                ' list count.
                f.CheckBox1.Checked = True
                Dim paid = Page("P1", "Размещение платное")
                f.CatList.Items.AddRange({paid, Page("P2", "free")})
                f.CatList.SelectedIndex = 0
                WaitFor(Function() f.Text = "Articler Beta - [P2]")
                Assert.Equal(paid, Items(f.Black))
                Assert.Equal(1, f.CatList.Items.Count)
                Assert.Equal("Чёрный список [1]", f.TabPage8.Text)
            End Sub, pages:=True)
    End Sub

    <Fact>
    Sub FillAndSendPutTheFieldsIntoTheFormAndDeliverThem()
        Run(Sub()
                Dim f = Forms.Form1
                Dim received As New Text.StringBuilder()
                Dim listener = Listen(received)
                f.Show()
                ' Text1, Text3 and Text5 are expected to land in email, site_title and
                ' full_description.
                f.Text1.Text = "me@site.example"
                f.Text3.Text = "Заголовок, с запятой"
                f.Text5.Text = "<b>text</b>"
                f.wb.Navigate(SubmitPage(listener))
                WaitFor(Function() f.Text = "Articler Beta - [Форма]")
                f.ToolStripButton1.PerformClick()
                Dim inputs = f.wb.Document.GetElementsByTagName("input").Cast(Of HtmlElement).Select(Function(el) el.GetAttribute("value"))
                ' The input values in document order: the two filled fields, then captcha,
                ' form_key, the checkbox and the submit, each keeping its own value.
                Assert.Equal({"me@site.example", "Заголовок, с запятой", "7", "k1", "yes", "Send"}, inputs)
                f.ToolStripButton2.PerformClick()
                WaitFor(Function() f.Text = "Articler Beta - [Принято]")
                ' Stopped before reading, once the answer page has shown, so the single request
                ' has been recorded.
                listener.Stop()
                ' The body is form-encoded, so "@" becomes %40 and the title and HTML are escaped.
                ' The submit's go=Send is expected to be absent.
                Assert.Equal("POST /add email=me%40site.example&site_title=" & Uri.EscapeDataString("Заголовок, с запятой") &
                             "&captcha=7&form_key=k1&agree_site_rules=yes&full_description=" & Uri.EscapeDataString("<b>text</b>"), received.ToString())
            End Sub, pages:=True)
    End Sub

    <Fact>
    Sub AutoModeFillsAndSendsEachLoadedPage()
        Run(Sub()
                Dim f = Forms.Form1
                Dim received As New Text.StringBuilder()
                Dim listener = Listen(received)
                f.Show()
                ' With these two options set, selecting a catalog alone is expected to fill and
                ' submit the page, with no toolbar clicks.
                f.RadioButton3.Checked = True
                f.RadioButton6.Checked = True
                f.Text1.Text = "auto@site.example"
                f.CatList.Items.Add(SubmitPage(listener))
                f.CatList.SelectedIndex = 0
                WaitFor(Function() f.Text = "Articler Beta - [Принято]")
                listener.Stop()
                Assert.StartsWith("POST /add email=auto%40site.example&", received.ToString())
            End Sub, pages:=True)
    End Sub

    <Fact>
    Sub WebAddressOpensTheVendorSite()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                f.АдресВИнтернетеToolStripMenuItem.PerformClick()
                ' The wait expects the caption to report that the page did not load; txt then
                ' still names the address that was requested.
                WaitFor(Function() f.Text = "Articler Beta - [Page not loaded]")
                Assert.Contains("http://soft.vendor.example/", f.txt.Text)
            End Sub, pages:=True)
    End Sub

    <Fact>
    Sub UnlockRequestSendsTheNumberOfTheName()
        Run(Sub()
                Dim f = Forms.Form1
                f.Show()
                f.TabControl1.SelectedIndex = 4
                f.TextBox5.Text = "Иван"
                ' Button17 is expected to put a 16-digit hex number derived from TextBox5 into
                ' TextBox4, log it, and load wb2 with that number as the query.
                f.Button17.PerformClick()
                Dim number = f.TextBox4.Text
                Assert.Matches("^[0-9A-F]{16}$", number)
                Assert.Equal({"Ваш номер " & number, "загрузка разблокировки"}, f.ListBox5.Items.Cast(Of String))
                WaitFor(Function() f.wb2.Document IsNot Nothing AndAlso f.wb2.Document.Body.InnerHtml.Contains("Could not load"))
                Assert.EndsWith("?" & number, f.wb2.Url.ToString())
                ' Pressing again with the same name must give the same number; a different name
                ' must give a different one.
                f.Button17.PerformClick()
                Assert.Equal(number, f.TextBox4.Text)
                f.TextBox5.Text = "Пётр"
                f.Button17.PerformClick()
                Assert.NotEqual(number, f.TextBox4.Text)
            End Sub, pages:=True)
    End Sub
End Class
