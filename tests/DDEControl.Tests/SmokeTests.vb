Public Class SmokeTests
    <Fact>
    Public Sub MainWindowOpensWithTheDemoInstrument()
        Dim main As New DDEMainWin()
        main.Show()
        Assert.NotNull(FindEmulatorBySN("NI05DEMO"))
        main.Close()
    End Sub
End Class
