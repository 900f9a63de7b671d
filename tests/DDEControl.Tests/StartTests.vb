Public Class StartTests
    ''' <summary>The start window controls the DEMO instrument and plots its live loop-back spectrum.</summary>
    <Fact>
    Public Sub StartShowsTheDemoInstrumentAndItsLiveSpectrum()
        Dim main As DDEMainWin = MainWindow()
        Assert.Equal("NI05DEMO", CGV.GetCurrentEmulator)
        Assert.StartsWith("RENVOLOR Digital Detector Emulator Control Software", main.Text)
        Dim tiles As New List(Of String)
        For Each c As DevExpress.XtraBars.Navigation.TileNavCategory In FindAll(Of DevExpress.XtraBars.Navigation.TileNavPane)(main.User2)(0).Categories
            If c.Caption = "NI05DEMO" Then tiles.AddRange(c.Items.Select(Function(i) i.Caption))
        Next
        Assert.Equal({"CH 1", "CH 2", "CH ALL", "ANALOG INPUT"}, tiles)

        ' The spectrum from now on, with the default settings.
        Fresh()
        ClickRibbon("Spectrum Only")
        main.SelectPlotEmulator("NI05DEMO", "")
        ClickRibbon("General Settings")
        Dim general As ChMainCtrl = OpenPanel(Of ChMainCtrl)()
        general.ToggleSwitch1.IsOn = True
        Try
            Dim plot As Gigasoft.ProEssentials.Pesgo = FindAll(Of Gigasoft.ProEssentials.Pesgo)(main.User2)(0)
            ' Bins of 4 LSB: the pulses of the default energy land at its bin.
            Dim energy As Double = FindEmulatorBySN("NI05DEMO").cfg.Config.Channel(0).EnergyConfiguration.Energy
            Dim peak As Integer = 0
            WaitFor(Function()
                        For i As Integer = 0 To plot.PeData.Points - 1
                            If plot.PeData.Y(0, i) > plot.PeData.Y(0, peak) Then peak = i
                        Next
                        Return plot.PeData.Y(0, peak) > 0 AndAlso Math.Abs(plot.PeData.X(0, peak) - energy) <= 8
                    End Function)
            Assert.True(plot.PeData.Y(0, peak) > 0, "no live spectrum")
            Assert.InRange(plot.PeData.X(0, peak), energy - 8, energy + 8)
        Finally
            general.ToggleSwitch1.IsOn = False
        End Try
    End Sub

    ''' <summary>About shows the splash with the version and the credits, and its button closes it.</summary>
    <Fact>
    Public Sub AboutShowsVersionAndCredits()
        Dim ver As String = Nothing, credits As String = Nothing
        Using replies As New ModalReplies(ModalReplies.On(Of splash)(Sub(about)
                                                                         If about.ver.Visible Then ver = about.ver.Text
                                                                         credits = about.credits.Text
                                                                         about.Button1.PerformClick()
                                                                     End Sub))
            ClickMenu("About")
            Assert.Equal(0, replies.Pending)
        End Using
        Assert.StartsWith("Software version: ", ver)
        Assert.Contains("TelsaLio S.R.L.", credits)
    End Sub

    ''' <summary>
    ''' The CH 1 / CH 2 selectors choose the channels a settings button opens; with Auto Close Tab
    ''' a panel of another type closes the others, with Keep Open Tab they stay; in correlation mode
    ''' Same the second channel has no panels of its own.
    ''' </summary>
    <Fact>
    Public Sub ChannelSelectorsAndAutoCloseTab()
        Dim main As DDEMainWin = MainWindow()
        Dim cfg As EmulatorConfig = FindEmulatorBySN(CGV.GetCurrentEmulator).cfg
        main.controlCH2.Checked = True
        Dim unexpected As New ModalReplies()
        Try
            ClickRibbon("Energy")
            Assert.Equal({CGV.GetCurrentCh(0), CGV.GetCurrentCh(1)}, FindAll(Of EnergyCtrl)(main).Select(Function(p) p.Address))
            ClickRibbon("Noise")
            Assert.Empty(FindAll(Of EnergyCtrl)(main))
            Assert.Equal(2, FindAll(Of NoiseCtrl)(main).Count)

            ClickRibbon("Auto Close Tab")
            main.controlCH1.Checked = False
            ClickRibbon("Energy")
            Assert.Equal(2, FindAll(Of NoiseCtrl)(main).Count)
            Assert.Equal({CGV.GetCurrentCh(1)}, FindAll(Of EnergyCtrl)(main).Select(Function(p) p.Address))

            cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Same
            ClickRibbon("Shape")
            Assert.Empty(FindAll(Of ShapeCtrl)(main))
            Assert.Empty(unexpected.Said)
        Finally
            unexpected.Dispose()
            cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled
            If FindAll(Of Button)(main).Exists(Function(b) b.Text = "Keep Open Tab") Then ClickRibbon("Keep Open Tab")
            main.controlCH1.Checked = True
            main.controlCH2.Checked = False
        End Try
    End Sub
End Class
