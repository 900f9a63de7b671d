''' <summary>
''' The start-up splash screen (My Project names it). The About button reuses the default instance:
''' it shows credits, ver and Button1, which stay hidden while this is the splash screen.
''' </summary>
Public NotInheritable Class splash

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
