Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Файл → Выход ends the program with End, which leaves the open windows undisposed. Mono then
        ''' finalizes their controls in no set order while it exits, and a control whose font is
        ''' already gone fails there. The windows are disposed first, so nothing is left to finalize.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                                    f.Dispose()
                                                                Next
                                                            End Sub
        End Sub
    End Class
End Namespace
