''' <summary>
''' The About box that Справка → О программе shows: the program's name and OK to close it.
''' </summary>
Public Class about

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
