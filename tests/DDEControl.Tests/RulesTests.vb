''' <summary>The rules the jobs rest on: addresses, ranges and features by model, the default configuration.</summary>
Public Class RulesTests
    ''' <summary>Panel addresses "SN\\CHn" (bare SN and "connection" are CH 0); discovery addresses "BUS\\SN" (DEMO is no bus).</summary>
    <Fact>
    Public Sub AddressesGiveSerialChannelAndBus()
        Dim sn As String = Nothing, ch As Integer = -1, bus As ConnectionMode
        GetSNandCHFromAddressString("NI05DEMO\\CH1", sn, ch)
        Assert.Equal("NI05DEMO/1", sn & "/" & ch)
        GetSNandCHFromAddressString("NI05D001", sn, ch)
        Assert.Equal("NI05D001/0", sn & "/" & ch)
        GetSNandCHFromAddressString("connection", sn, ch)
        Assert.Equal("connection/0", sn & "/" & ch)
        CGV.selectedSN = If(CGV.selectedSN, "NI05DEMO")
        GetSNandCHFromAddressString(CGV.GetCurrentChCor(), sn, ch)
        Assert.Equal(CGV.GetCurrentEmulator & "/2", sn & "/" & ch)

        GetSNandBUSromAddressString("DEMO\\NI05DEMO", sn, bus)
        Assert.Equal("NI05DEMO/" & ConnectionMode.Invalid.ToString(), sn & "/" & bus.ToString())
        EmulatorDiscovery.Renumerate(EmulatorEnumerotor.BusDiscovery.ALL)
        Assert.NotEmpty(EmulatorDiscovery.ListOfEmulator)
        For Each item As EmualtorEnumeratorItems In EmulatorDiscovery.ListOfEmulator
            GetSNandBUSromAddressString(item.Address, sn, bus)
            Assert.Equal(item.SN, sn)
            Assert.NotEqual(ConnectionMode.Invalid, bus)
        Next
    End Sub

    ''' <summary>Ranges and features answer for the instrument's model.</summary>
    <Fact>
    Public Sub ClampingAndFeaturesDifferByModel()
        AddEmulator("NI05D001", ConnectionMode.USB3)
        AddEmulator("NI05S002", ConnectionMode.USB2)
        AddEmulator("NI05DEMO", ConnectionMode.USB3)
        Dim dt5800d As EmulatorController = FindEmulatorBySN("NI05D001")
        Dim dt5850s As EmulatorController = FindEmulatorBySN("NI05S002")
        Dim demo As EmulatorController = FindEmulatorBySN("NI05DEMO")

        Assert.Equal(2000000.0, dt5800d.CB_ClampToRange(RalreRel.Capabilities.PARAM_RATE, 5000000.0))
        Assert.Equal(5000000.0, dt5850s.CB_ClampToRange(RalreRel.Capabilities.PARAM_RATE, 5000000.0))
        Assert.Equal(0.1, demo.CB_ClampToRange(RalreRel.Capabilities.PARAM_TAU_DRC, 0))

        Assert.False(dt5800d.CB_VerifySupported(RalreRel.Capabilities.FEAT_AWG))
        Assert.True(dt5850s.CB_VerifySupported(RalreRel.Capabilities.FEAT_AWG))
        Assert.True(dt5800d.CB_VerifySupported(RalreRel.Capabilities.FEAT_TEMPERATURE_CONTROL))
        Assert.False(dt5850s.CB_VerifySupported(RalreRel.Capabilities.FEAT_TEMPERATURE_CONTROL))
        Assert.True(demo.CB_VerifySupported(RalreRel.Capabilities.FEAT_TEMPERATURE_CONTROL))
    End Sub

    ''' <summary>Allocate keeps the instrument's identity and builds every array the panels and the plots index.</summary>
    <Fact>
    Public Sub AllocateBuildsEveryArrayThePanelsIndex()
        Dim cfg As New EmulatorConfig
        cfg.Config.SerialNumber = "NI05E003"
        cfg.Config.InstrumentVersion = InstrumentVersion.DT5850D
        cfg.Config.NChannels = 2
        cfg.Allocate()
        Assert.Equal("NI05E003/DT5850D/2", cfg.Config.SerialNumber & "/" & cfg.Config.InstrumentVersion.ToString() & "/" & cfg.Config.NChannels)
        ' Channels 0 and 1 and the correlated channel CGV.GetCurrentChCor addresses.
        Assert.Equal(3, cfg.Config.Channel.Length)
        For Each c As ChannelConfiguration In cfg.Config.Channel
            Assert.NotNull(c.Conversions)
            Assert.Equal(4, c.ShapeConfiguration.CustomShape.Length)
            Assert.Equal(4096, c.BaselineConfiguration.BaselineNodes.f.Length)
            Assert.False(String.IsNullOrEmpty(c.RandomGeneratorConfiguration.RNGEnergy.Seed))
        Next
        Assert.Equal(2, cfg.Config.GlobalConfiguration.DinPin.Length)
        Assert.Equal(2, cfg.Config.GlobalConfiguration.DoutPin.Length)
        With cfg.Config.MCAChannel
            Assert.Equal(.Spectra(.SelectedSpectrum).SpectrumLength, .Spectra(.SelectedSpectrum).Spectrum.Length)
            Assert.Equal(4, .Traces.Length)
            Assert.All(.Traces, Sub(t) Assert.Equal(t.TraceLength, t.Points.Length))
            Assert.Equal(4, .MonitorCfg.Trace.Length)
        End With
    End Sub
End Class
