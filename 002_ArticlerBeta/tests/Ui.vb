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
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException("the job did not return")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Closes the next modal window (a file dialog or a message box) once it opens.</summary>
    Sub Answer()
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Stop()
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks a menu item or button whose handler opens a file dialog on the given file.</summary>
    Sub ClickWithFile(ByVal item As ToolStripItem, ByVal dialog As FileDialog, ByVal file As String)
        dialog.FileName = file
        Answer()
        item.PerformClick()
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

    Function TempFile(Optional ByVal text As String = Nothing) As String
        Dim f As String = Path.GetTempFileName()
        If text IsNot Nothing Then File.WriteAllText(f, text)
        Return f
    End Function

    Function Items(ByVal list As ListBox) As String
        Return String.Join("|", list.Items.Cast(Of Object))
    End Function
End Module
