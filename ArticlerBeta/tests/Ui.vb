<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user does: each test runs on a thread of its own, so it gets the
''' program's default forms new, as at start.
''' </summary>
Module Ui
    ReadOnly Property Forms As Global.ArticlerBeta.My.MyProject.MyForms
        Get
            Return Global.ArticlerBeta.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>pages: the window's browsers get the web engine, as in the README's start command.</summary>
    Sub Run(ByVal body As Action, Optional ByVal pages As Boolean = False)
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", If(pages, "webkit", Nothing))
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException("the job did not return")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Closes the next modal window (a file dialog or a message box) once it shows, or
    ''' with accept clicks its accept button, and again on each tick until it is gone.</summary>
    Function Answer(Optional ByVal accept As Boolean = False) As Timer
        Dim t As New Timer With {.Interval = 100}
        Dim modal As Form = Nothing
        AddHandler t.Tick, Sub()
                               If modal Is Nothing Then modal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               If modal Is Nothing Then Return
                               If Not modal.Visible Then
                                   t.Stop()
                               ElseIf accept Then
                                   modal.AcceptButton.PerformClick()
                               Else
                                   modal.Close()
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Clicks a menu item or button whose handler opens a file dialog, and picks the
    ''' given file in it, or cancels the dialog with the file named in it.</summary>
    Sub ClickWithFile(ByVal item As ToolStripItem, ByVal dialog As FileDialog, ByVal file As String, Optional ByVal cancel As Boolean = False)
        dialog.InitialDirectory = Folder
        dialog.FileName = file
        Dim t = Answer(Not cancel)
        item.PerformClick()
        t.Stop()
    End Sub

    ''' <summary>Lets the window handle its messages until the condition holds (a page load).</summary>
    Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(20)
        Do Until done() Or Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(done())
    End Sub

    ''' <summary>The tests' files, in a folder of their own: a file dialog closed while it is still
    ''' listing a large folder (such as /tmp) can hang.</summary>
    ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "articler-tests-" & Process.GetCurrentProcess().Id)).FullName

    ''' <summary>A new file holding the text, or with no text the name of a file not yet made.</summary>
    Function TempFile(Optional ByVal text As String = Nothing) As String
        Dim f As String = Path.Combine(Folder, Guid.NewGuid().ToString("N") & ".txt")
        If text IsNot Nothing Then File.WriteAllText(f, text)
        Return f
    End Function

    Function Items(ByVal list As ListBox) As String
        Return String.Join("|", list.Items.Cast(Of Object))
    End Function
End Module
