Public Class StartTests
    <Fact>
    Public Sub StartShowsTheDemoInstrumentAndOpensPanelsFromTheRibbon()
        MainWindow()
        Assert.Equal("NI05DEMO", CGV.GetCurrentEmulator)
        ClickRibbon("Energy")
        Assert.NotNull(OpenPanel(Of EnergyCtrl)())
    End Sub
End Class
