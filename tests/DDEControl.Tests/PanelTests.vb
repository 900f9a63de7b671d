''' <summary>
''' These tests drive the per-channel and instrument-wide panels through the ribbon or menus, then
''' check the result in three places: the demo emulator's configuration (Demo), the values written
''' to the box (Box), and the generated output (Signal, Spectrum). Each test starts with Fresh, and
''' Dispose calls Fresh again after it. Under xUnit, which builds a new instance for each test and
''' disposes it afterwards, no panel state leaks between tests. Most checks follow a fixed pattern:
''' set a control, then read back a clamped, scaled or converted value. Some tests go through modal
''' dialogs, which ModalReplies answers in order.
''' </summary>
Public Class PanelTests
    Implements IDisposable

    ''' <summary>Leaves the program as it starts, for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after every test, including failed ones, because xUnit disposes the instance
        ' whatever the outcome.
        Fresh()
    End Sub

    <Fact>
    Public Sub GeneralSettingsSwitchScaleAndShiftTheOutput()
        Fresh()
        ClickOn("Configuration", "General Settings")
        Dim panel As ChMainCtrl = OpenPanel(Of ChMainCtrl)()
        ' The channel starts disabled, so its output is flat at zero until the switch turns it on.
        Assert.Equal(0, Signal(0).Max())
        panel.ToggleSwitch1.IsOn = True
        Dim peak As Double = Signal(0).Max()
        Assert.InRange(peak, 3900, 4200)
        panel.CalcEdit1.Value = 2
        ' A gain of 2 must double the measured peak, within ±200 of the value taken above.
        Assert.InRange(Signal(0).Max(), 2 * peak - 200, 2 * peak + 200)
        panel.CalcEdit2.Value = 1000
        ' The offset is kept as typed, not as its rounded volts read back.
        Assert.Equal(1000, Demo().cfg.Config.Channel(0).OutputConfiguration.Offset)
        ' Sample 0 comes before the pulse, so it carries only the 1000 offset.
        Assert.InRange(Signal(0)(0), 999, 1001)
        panel.CalcEdit1.Value = 9
        ' A gain of 9 is out of range and the box clamps it to 5.
        Assert.Equal(5, panel.CalcEdit1.Value)
        panel.ch_range.SelectedIndex = 1
        panel.load_imp.SelectedIndex = 1
        With Demo().cfg.Config.Channel(0)
            Assert.True(.Enable)
            Assert.Equal(ChannelRange.V10, .OutputConfiguration.ChannelRange)
            Assert.Equal(1, .Conversions.Impedance)
        End With
        ' The range is also read from the box for channel 0, as the index 1 chosen in ch_range.
        Assert.Equal(1, Box().Read(0, "Range"))
        ' The Function Generator page's CH 1 switch turns the same output off.
        MainWindow().CH1ON.Checked = True
        ' The switch is set on and then off so that the off setting is a real change and its
        ' handler runs.
        MainWindow().CH1ON.Checked = False
        Assert.False(Demo().cfg.Config.Channel(0).Enable)
        Assert.Equal(0, Signal(0).Max())
        ' A channel in the generator's mode opens with its output on, and keeps it on.
        Fresh()
        Demo().cfg.Config.Channel(0).ChannelMode = ChannelMode.AWG
        Enable(0)
        ClickOn("Configuration", "General Settings")
        ' Changing the gain would normally be a plain edit, but in AWG mode the channel must stay
        ' enabled afterwards.
        OpenPanel(Of ChMainCtrl)().CalcEdit1.Value = 2
        Assert.True(Demo().cfg.Config.Channel(0).Enable)
    End Sub

    <Fact>
    Public Sub FixedEnergyMakesOneSpectrumLineAndIsClampedToTheModelsRange()
        Fresh()
        Enable(0)
        ClickRibbon("Energy")
        Dim panel As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        panel.CalcEdit2.Value = 3000
        ' The LSB box round-trips through the 4-decimal volts box and must come back as typed.
        Assert.Equal(3000, Demo().cfg.Config.Channel(0).EnergyConfiguration.Energy)
        ' Spectrum polls until bin 750 fills. Energy 3000 lands in bin 750, so energy maps to bins
        ' at a ratio of 4.
        Dim s() As Double = Spectrum(0, Function(x) x(750) > 0)
        Assert.True(s(750) > 0)
        ' The whole spectrum sum sitting in bin 750 proves a single line.
        Assert.Equal(s(750), s.Sum())
        panel.CalcEdit2.Value = 20000
        ' A value of 20000 exceeds the model's range and is stored as 16383.
        Assert.Equal(16383, Demo().cfg.Config.Channel(0).EnergyConfiguration.Energy)
    End Sub

    <Fact>
    Public Sub EnergySequenceFileDrivesThePulseHeights()
        Fresh()
        Enable(0)
        ClickRibbon("Energy")
        Dim panel As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        ' The first reply picks the generated CSV in the file dialog, and the second presses
        ' Apply.
        Using New ModalReplies(ModalReplies.Choose(CsvFile("heights", 1000, 2000, 3000)), ModalReplies.Press("Apply"))
            panel.SimpleButton4.PerformClick()
        End Using
        With Demo().cfg.Config.Channel(0).EnergyConfiguration
            Assert.Equal(48, .LoadedSequence.length)
            Assert.Equal("heights", .EnergySequenceFile.FriendlyName)
        End With
        Assert.Equal("heights", panel.TextEdit1.Text)
        panel.energy_mode.SelectedIndex = 2
        ' At the same ratio of 4, heights 1000, 2000 and 3000 fall in bins 250, 500 and 750.
        ' Energy mode index 2 plays the loaded sequence.
        Dim s() As Double = Spectrum(0, Function(x) x(250) > 0 AndAlso x(500) > 0 AndAlso x(750) > 0)
        Assert.True(s(250) > 0 AndAlso s(500) > 0 AndAlso s(750) > 0)
        ' Only those three bins hold counts, so the sequence is the sole source of pulse heights.
        Assert.Equal(s(250) + s(500) + s(750), s.Sum())
    End Sub

    <Fact>
    Public Sub ShapeRiseAndDecayChangeThePulse()
        Fresh()
        Enable(0)
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        ' Moving focus between the boxes, then calling DoEvents, lets focus-driven handlers commit
        ' each value before the configuration is read.
        panel.CalcEdit1.Focus()
        panel.CalcEdit1.Value = 1
        panel.CalcEdit2.Focus()
        panel.CalcEdit2.Value = 2
        panel.CalcEdit1.Focus()
        Application.DoEvents()
        With Demo().cfg.Config.Channel(0).ShapeConfiguration
            Assert.Equal(1, .FallTime)
            Assert.Equal(2, .RiseTime)
        End With
        ' 16 ns a point, the pulse starts at point 409: half way up after 1 us, 1/e down 1 us after the top.
        Dim y() As Double = Signal(0)
        ' 1 us at 16 ns a point is about 62 points, so half the peak is expected 62 points after
        ' the start, while the 2 us rise is still climbing.
        Assert.InRange(y(409 + 62) / y.Max(), 0.45, 0.55)
        ' The top comes 125 points (2 us) after the start, and 62 points later the pulse should be
        ' near 1/e ≈ 0.37 of its peak.
        Assert.InRange(y(409 + 125 + 62) / y.Max(), 0.3, 0.45)

        ' In the fast mode the decay bar spans 0 to 1 us, half way is 0.5 us.
        panel.shape_mode.SelectedIndex = 2
        ' Half the bar's maximum in fast mode must read back as 0.5 us in the decay box.
        panel.TrackBarControl2.Value = panel.TrackBarControl2.Properties.Maximum \ 2
        Assert.Equal(0.5D, panel.CalcEdit1.Value)
    End Sub

    <Fact>
    Public Sub NoiseAndAFileOfInterferenceReachTheOutputAndCancelLoadsNothing()
        Fresh()
        Enable(0)
        ' Energy 0 removes the pulse, so only noise and interference reach the output.
        Demo().cfg.Config.Channel(0).EnergyConfiguration.Energy = 0
        Demo().Update_Energy(0)
        ClickRibbon("Noise")
        Dim panel As NoiseCtrl = OpenPanel(Of NoiseCtrl)()
        panel.ToggleSwitch1.IsOn = True
        panel.CalcEdit2.Value = 200
        Dim y() As Double = Signal(0)
        ' The RMS of the output must sit near the 200 amplitude, within 150 to 250.
        Assert.InRange(Math.Sqrt(y.Average(Function(v) v * v)), 150, 250)
        ' White noise is set back to 0 so the interference check below starts from a flat output.
        panel.CalcEdit2.Value = 0
        ' Cancelling the file dialog leaves everything as it was.
        Using New ModalReplies(ModalReplies.Press("Cancel"))
            panel.SimpleButton7.PerformClick()
        End Using
        Assert.False(Demo().cfg.Config.Channel(0).NoiseConfiguration.Interference.LoadedInterference.isValid)
        ' 50 samples of 1000 are loaded, but the output stays at 0 until interference is enabled.
        Using New ModalReplies(ModalReplies.Choose(CsvFile("hum", Enumerable.Repeat(1000.0, 50).ToArray())), ModalReplies.Press("Apply"))
            panel.SimpleButton7.PerformClick()
        End Using
        Assert.Equal(50, Demo().cfg.Config.Channel(0).NoiseConfiguration.Interference.LoadedInterference.length)
        Assert.Equal(0, Signal(0).Max())
        panel.CalcEdit11.Value = 2
        panel.ToggleSwitch6.IsOn = True
        ' With interference switched on, the output peaks at the file's 1000.
        Assert.Equal(1000, Signal(0).Max())
    End Sub

    <Fact>
    Public Sub BaselineDriftsLinearlyAndTheEditorAppliesOnlyOnApply()
        Fresh()
        ClickRibbon("Base Line")
        Dim panel As BaselineCtrl = OpenPanel(Of BaselineCtrl)()
        panel.drift_mode.SelectedIndex = 1
        panel.CalcEdit2.Value = 1000
        panel.CalcEdit1.Value = 3000
        ' For a linear drift from 1000 to 3000, nodes 0 and 4095 hold the two ends. Min and Max
        ' make the checks independent of direction.
        Dim nodes() As BaselineNode = Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineNodes.f
        Assert.InRange(Math.Min(nodes(0).Y, nodes(4095).Y), 999, 1001)
        Assert.InRange(Math.Max(nodes(0).Y, nodes(4095).Y), 2990, 3001)
        Enable(0)
        Demo().cfg.Config.Channel(0).EnergyConfiguration.Energy = 0
        Demo().Update_Energy(0)
        ' With the pulse removed, the first output sample must fall between the drift's two ends.
        Assert.InRange(Signal(0)(0), 1000, 3000)
        panel.drift_mode.SelectedIndex = 2
        Using New ModalReplies(ModalReplies.Press("Close"))
            panel.SimpleButton7.PerformClick()
        End Using
        ' Closing the editor without Apply leaves no key nodes.
        Assert.Null(Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineKeyNodes.f)
        ' File > Load of key points "sample,value,fast", then Apply.
        Dim points As String = Path.Combine(Path.GetTempPath(), "keypoints.csv")
        File.WriteAllLines(points, {"0,100,0", "2000,30000,0", "4095,100,1"})
        ' Inside the editor, File > Load takes the path from the next reply, Choose(points), and
        ' SimpleButton4 then applies the result.
        Using New ModalReplies(ModalReplies.On(Of BaselineEditor)(Sub(editor)
                                                                      editor.LoadToolStripMenuItem.PerformClick()
                                                                      editor.SimpleButton4.PerformClick()
                                                                  End Sub), ModalReplies.Choose(points))
            panel.SimpleButton7.PerformClick()
        End Using
        ' Key node 1 is the second CSV row, 2000,30000.
        Assert.Equal({2000, 30000}, {Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineKeyNodes.f(1).X, Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineKeyNodes.f(1).Y})
        ' The full node curve written to the box must equal the configuration's nodes, converted
        ' to doubles.
        Assert.Equal(Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineNodes.f.Select(Function(n) CDbl(n.Y)), Box().ReadArray(0, "BaselineNodes"))
        ' Key points that end at sample 1000 leave the samples after it at 0, not at the last curve's values.
        File.WriteAllLines(points, {"0,100,0", "1000,500,0"})
        Using New ModalReplies(ModalReplies.On(Of BaselineEditor)(Sub(editor)
                                                                      editor.LoadToolStripMenuItem.PerformClick()
                                                                      editor.SimpleButton4.PerformClick()
                                                                  End Sub), ModalReplies.Choose(points))
            panel.SimpleButton7.PerformClick()
        End Using
        ' Node 1000 takes the last key point's 500, and node 2000, past the final key, is 0.
        Assert.Equal({500, 0}, {Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineNodes.f(1000).Y, Demo().cfg.Config.Channel(0).BaselineConfiguration.BaselineNodes.f(2000).Y})
    End Sub

    <Fact>
    Public Sub RandomSeedRepeatsTheNoise()
        Fresh()
        Enable(0)
        Demo().cfg.Config.Channel(0).EnergyConfiguration.Energy = 0
        Demo().Update_Energy(0)
        ' Fixed white noise of amplitude 100, with energy 0, gives a random output the seed can
        ' control.
        Demo().cfg.Config.Channel(0).NoiseConfiguration.WhiteNoise.Enable = True
        Demo().cfg.Config.Channel(0).NoiseConfiguration.WhiteNoise.Amplitude = 100
        Demo().Update_Noise(0)
        ClickRibbon("Random Generator")
        Dim panel As RandomCtrl = OpenPanel(Of RandomCtrl)()
        panel.ToggleSwitch1.IsOn = True
        panel.ToggleSwitch5.IsOn = True
        panel.TextEdit4.Text = "C0FFEE"
        Dim first() As Double = Signal(0)
        ' Two reads without a reseed differ, because the generator keeps advancing.
        Assert.NotEqual(first, Signal(0))
        ' The seed is changed away and back because setting the same text again would raise no
        ' change, so no reseed would happen.
        panel.TextEdit4.Text = "C0FFE"
        panel.TextEdit4.Text = "C0FFEE"
        Assert.Equal(first, Signal(0))
        Assert.Equal("C0FFEE", Demo().cfg.Config.Channel(0).RandomGeneratorConfiguration.RNGNoise.Seed)
    End Sub

    <Fact>
    Public Sub TransistorResetHoldsTheStepsAndClampsItsLimit()
        Fresh()
        Enable(0)
        ' Sample 4096 starts below 100 in the default preamplifier mode.
        Assert.True(Signal(0)(4096) < 100)
        ClickRibbon("Transistor Reset")
        Dim panel As TRControl = OpenPanel(Of TRControl)()
        panel.ch_pre.SelectedIndex = 1
        ' A limit of 20000 is clamped and stored as 16384.
        panel.CalcEdit5.Value = 20000
        With Demo().cfg.Config.Channel(0)
            Assert.Equal(PreamplifierMode.TransistorReset, .OutputConfiguration.PreamplifierMode)
            Assert.Equal(16384UI, .TransientResetConfig.limitMAx)
        End With
        Assert.True(Signal(0)(4096) > 500)
    End Sub

    <Fact>
    Public Sub DebugWindowRunsToACountTarget()
        Fresh()
        Enable(0)
        ClickRibbon("Debug")
        Dim win As DebugWin = DDE_Control.My.MyProject.Forms.DebugWin
        win.ccCH1.Checked = True
        win.multistepC.Value = 50
        win.rmode.SelectedIndex = 3
        win.Button5.PerformClick()
        ' The run is polled until the window shows 50 events. UpdateDebug_Status then refreshes
        ' the configuration so the counter can be compared with it.
        WaitFor(Function() win.ch1_M1.Text = "50")
        Demo().UpdateDebug_Status(0)
        Assert.Equal(50UI, Demo().cfg.Config.Channel(0).Debug.Status.cnt_event)
        Assert.Equal("50", win.ch1_M1.Text)
        ' The mode is set back to index 0 before closing so the window does not keep running.
        win.rmode.SelectedIndex = 0
        win.Close()
    End Sub

    <Fact>
    Public Sub EnergyCalibrationSetsTheKeVScale()
        Fresh()
        ClickRibbon("Energy Calibration")
        Dim panel As EnergyCalCtrl = OpenPanel(Of EnergyCalCtrl)()
        panel.CalcEdit1.Value = 1000
        panel.CalcEdit2.Value = 100
        panel.CalcEdit4.Value = 3000
        panel.CalcEdit6.Value = 300
        panel.SimpleButton7.PerformClick()
        ' The points (1000 LSB, 100 keV) and (3000, 300) give 0.1 keV per LSB, so 2000 LSB is 200
        ' keV.
        Assert.Equal(200, Demo().cfg.Config.Channel(0).Conversions.LSBToKeV(2000), 0)
    End Sub

    <Fact>
    Public Sub CorrelatedChannelPanelsEditTheThirdChannel()
        Fresh()
        ClickRibbon("Correlated Energy")
        ' Correlated panels open on CGV's correlated channel address instead of CH1.
        Assert.Equal(CGV.GetCurrentChCor(), OpenPanel(Of EnergyCtrl)().Address)
        ClickRibbon("Correlated Timebase")
        Assert.Equal(CGV.GetCurrentChCor(), OpenPanel(Of TimeCtrl)().Address)
        ClickRibbon("Correlated Random Generator")
        OpenPanel(Of RandomCtrl)().TextEdit1.Text = "BEEF"
        ' RNGEnergy's seed lands on channel index 2, the third channel.
        Assert.Equal("BEEF", Demo().cfg.Config.Channel(2).RandomGeneratorConfiguration.RNGEnergy.Seed)
    End Sub

    <Fact>
    Public Sub ClimaticCellSendsAClampedSetPoint()
        Fresh()
        ClickRibbon("Climatic Cell Control")
        Dim panel As TemperatureCtrl = OpenPanel(Of TemperatureCtrl)()
        panel.climatic_mode.SelectedIndex = 1
        panel.CalcEdit1.Value = 80
        ' A set point of 80 is clamped to 60 before it is sent.
        Assert.Equal(60, Box().Read(-1, "Clima.SetPoint"))
        Assert.Equal(1, Box().Read(-1, "Clima.Mode"))
    End Sub

    <Fact>
    Public Sub ClockManagerWritesTheRoutingThePanelShowsNextTime()
        Fresh()
        ClickOn("Advanced Features", "Clock Manager")
        Dim panel As ClockManager = OpenPanel(Of ClockManager)()
        panel.clkin.SelectedIndex = 1
        panel.clk_out.SelectedIndex = 1
        Using New ModalReplies(ModalReplies.Press("OK"))
            panel.Button1.PerformClick()
        End Using
        Dim clkIn, clkOut As UInteger
        ' ClockGet reads back the routing the OK dialog confirmed. The fresh ClockManager then
        ' shows what the panel would load next time.
        Demo().ClockGet(clkIn, clkOut)
        Assert.Equal({1UI, 1UI}, {clkIn, clkOut})
        Dim again As New ClockManager("NI05DEMO")
        Assert.Equal(1, again.clk_out.SelectedIndex)
        ' The routing is restored to 0,0 so later tests see the default clocks.
        Demo().ClockSet(0, 0)
    End Sub

    <Fact>
    Public Sub WaveformGeneratorPlaysASineAndAFile()
        Fresh()
        Demo().cfg.Config.Channel(0).ChannelMode = ChannelMode.AWG
        Enable(0)
        ClickOn("Function Generator", "AWG CH 1")
        Dim panel As WG = OpenPanel(Of WG)()
        ' It opens on a sine at 1 kHz into 1 MOhm, which Apply takes.
        Assert.Equal({1000D, 1D}, {panel.W_p_freq.Value, panel.ARN.Value})
        Assert.Equal("M", panel.ARS.Text)
        panel.CHA_M_W.Checked = True
        ' The amplitude is set to its maximum before Button10 applies the waveform.
        panel.w_p_amp.Value = panel.w_p_amp.Maximum
        panel.Button10.PerformClick()
        ' A 1 ms period: 16 clocks of 4 ns a step.
        Assert.Equal(16, Demo().cfg.Config.Channel(0).AWGParams.ClockPerStep)
        ' The waveform array written to the box has DataLen samples.
        Assert.Equal(Demo().cfg.Config.Channel(0).AWGParams.DataLen, Box().ReadArray(0, "AWG").Length)
        Using New ModalReplies(ModalReplies.Choose(CsvFile("wave", 100, -100, 300)), ModalReplies.Press("Apply"))
            panel.Button15.PerformClick()
        End Using
        Assert.True(panel.CHA_M_F.Checked)
        Assert.Equal(48, Box().ReadArray(0, "AWG").Length)
        ' The output holds only the file's three levels, ordered by magnitude, so nothing else
        ' reaches it.
        Assert.Equal(New Double() {100, -100, 300}, Signal(0).Distinct().OrderBy(Function(v) Math.Abs(v)).ToArray())
        ' At 1 Hz, the lowest, a step takes 10000 clocks, the most the box holds.
        panel.CHA_M_W.Checked = True
        panel.W_p_freq.Value = 1
        panel.Button10.PerformClick()
        ' A 1 Hz wave asks for more clocks per step than the box holds, so ClockPerStep is capped
        ' at 10000.
        Assert.Equal(10000, Demo().cfg.Config.Channel(0).AWGParams.ClockPerStep)
    End Sub

    <Fact>
    Public Sub AdcInputMixerAndMonitorReachTheAnalogInput()
        Fresh()
        Enable(0)
        ClickOn("ADC Input", "General Settings")
        Dim mix As ADCmix = OpenPanel(Of ADCmix)()
        mix.ToggleSwitch1.IsOn = True
        mix.idin.SelectedIndex = 1
        mix.iimp.SelectedIndex = 1
        Assert.True(Demo().cfg.Config.MCAChannel.EnableMixA)
        ' The dynamic and impedance selections (index 1 each) are read back as instrument-wide MCA
        ' keys.
        Assert.Equal({1.0, 1.0}, {Box().Read(-1, "Mca.InputDynamic"), Box().Read(-1, "Mca.InputImpedance")})
        ClickRibbon("Monitor")
        Dim monitor As MCApreview = OpenPanel(Of MCApreview)()
        monitor.ComboBoxEdit5.SelectedIndex = 2
        monitor.ComboBoxEdit1.SelectedIndex = 3
        Dim a(4095), b(4095), c(4095), d(4095) As Integer
        ' After the monitor changes, the MCA oscilloscope must still capture, and trace 0 takes
        ' the signal id 3 chosen in ComboBoxEdit1.
        Assert.True(Demo().MCAOscilloscopeGetSignal(a, b, c, d, 0))
        Assert.Equal(3, Demo().cfg.Config.MCAChannel.MonitorCfg.Trace(0).Id)
    End Sub

    <Fact>
    Public Sub McaRunsToItsCountTargetSuspendsAndClears()
        Fresh()
        Enable(0)
        ClickRibbon("Filter Configuration")
        Dim filter As MCASettings2 = OpenPanel(Of MCASettings2)()
        filter.ComboBoxEdit3.SelectedIndex = 2
        filter.CalcEdit6.Value = 20
        ' Selection index 2 is stored as ELimit, and CalcEdit6 sets the target of 20 counts used
        ' below.
        Assert.Equal(2, Demo().cfg.Config.MCAChannel.RunControl.ELimit)
        ' Both ends of the energy window moved at once are both kept.
        filter.RangeTrackBarControl1.Value = New DevExpress.XtraEditors.Repository.TrackBarRange(100, 2000)
        Assert.Equal({100, 2000}, {Demo().cfg.Config.MCAChannel.RunControl.Emin, Demo().cfg.Config.MCAChannel.RunControl.Emax})
        ' The spectrum is reset so the 20-count target is counted from zero.
        Demo().ResetSpectrum()
        ClickRibbon("Start")
        ' The spectrum is downloaded on each poll, because the configuration copy only changes
        ' when it is fetched.
        WaitFor(Function()
                    Demo().DownloadSpectrum()
                    Return Demo().cfg.Config.MCAChannel.Spectra(0).Spectrum.Sum() = 20
                End Function)
        Assert.Equal(20, Demo().cfg.Config.MCAChannel.Spectra(0).Spectrum.Sum(), 0)
        ClickRibbon("Suspend")
        ' Suspend clears the box's Mca.Run flag.
        Assert.Equal(0, Box().Read(-1, "Mca.Run"))
        ClickRibbon("Clear Spectrum and restart")
        Demo().DownloadSpectrum()
        Assert.Equal(0, Demo().cfg.Config.MCAChannel.Spectra(0).Spectrum.Sum())
    End Sub

    <Fact>
    Public Sub CalibrationWritesFourSlots()
        Fresh()
        Dim cal As New Calibration
        cal.Show()
        ' Boxes _0 and _2 take 10 and _1 and _3 take 1510, a 1500 mV span per pair.
        For Each box As Control In {cal.CH1v_0, cal.CH1v_2, cal.CH2v_0, cal.CH2v_2}
            box.Text = "10"
        Next
        For Each box As Control In {cal.CH1v_1, cal.CH1v_3, cal.CH2v_1, cal.CH2v_3}
            box.Text = "1510"
        Next
        cal.Button1.PerformClick()
        cal.Close()
        ' 1500 mV over 30000 steps: 0.05 mV a step, 0 mV at -200 steps.
        Assert.Equal({1, -200, 0.00005}, Box().ReadCalibration(0))
        ' Slot 3 must also hold a calibration, showing all four slots were written.
        Assert.NotNull(Box().ReadCalibration(3))
    End Sub

    <Fact>
    Public Sub VerificationToolTabsSendTheirPresets()
        Fresh()
        Dim tool As TestTool = DDE_Control.My.MyProject.Forms.TestTool
        tool.Show()
        ' Selecting tab 2 sends its preset. DoEvents lets the tab-change handler run before the
        ' box is read.
        tool.XtraTabControl1.SelectedIndex = 2
        Application.DoEvents()
        Assert.Equal(50, Box().Read(0, "FallTime"))
        Assert.Equal(1, Box().Read(1, "Enable"))
        tool.Close()
    End Sub
End Class
