Imports System.Linq

''' <summary>
''' The instrument-wide and one-touch panels (Digital I/O, Correlation Controller, OneTouch, MCA
''' Trigger), opened from the ribbon, each edit checked where it lands in the instrument.
''' </summary>
Public Class InstrumentPanelTests
    ''' <summary>
    ''' Digital I/O edits go out as instrument-wide keys, so each is read at address -1 rather than
    ''' at a channel number.
    ''' </summary>
    <Fact>
    Public Sub DigitalIOSendsTheInputModeAndTheOutputModePulseAndDelay()
        Fresh()
        ClickRibbon("Digital I/O")
        Dim panel As DigitalIOCtrl = OpenPanel(Of DigitalIOCtrl)()
        panel.din2_mode.SelectedIndex = 1
        ' The panel's din2 and dout1 boxes land under the Din1 and Dout0 keys, so the box numbers
        ' its inputs and outputs from zero.
        panel.dout1_mode.SelectedIndex = DoutModes.AcceptedTrigger_0
        panel.CalcEdit1.Value = 5
        panel.CalcEdit2.Value = 3
        Assert.Equal(1.0, Box().Read(-1, "Din1.Mode"))
        Assert.Equal(CDbl(DoutModes.AcceptedTrigger_0), Box().Read(-1, "Dout0.Mode"))
        Assert.Equal(5.0, Box().Read(-1, "Dout0.PulseLen"))
        Assert.Equal(3.0, Box().Read(-1, "Dout0.Delay"))
    End Sub

    <Fact>
    Public Sub CorrelationControllerDelaysTheSecondChannelOnTheFirstsTimebase()
        ' The emulator is kept so the test can read its configuration and loop-back directly.
        Dim emu As EmulatorController = Fresh()
        Try
            Enable(0)
            Enable(1)
            ClickRibbon("Correlation Controller")
            Dim panel As CorrelationMainCtrl = OpenPanel(Of CorrelationMainCtrl)()
            panel.correlation_mode.SelectedIndex = CorrelationMode.Timebase
            ' 500 × 4 ns = 2000 ns, which is the 2.0 us asserted below. At 16 ns per point, 2000
            ' ns is 125 points, hence the 124 to 126 window.
            panel.CalcEdit1.Value = 500
            ' 500 coarse steps of 4 ns; loop-back points are 16 ns apart.
            Assert.Equal(2.0, emu.cfg.Config.CorrelationConfiguration.DelayUs, 6)
            Assert.InRange(PulseStart(emu, 1) - PulseStart(emu, 0), 124, 126)
        Finally
            ' Fresh runs in Finally so both channels and the correlation mode are reset even when
            ' an assertion fails.
            Fresh()
        End Try
    End Sub

    <Fact>
    Public Sub CorrelationSameRefusesSecondChannelPanelsAndRepeatsTheFirstChannel()
        Dim emu As EmulatorController = Fresh()
        Dim main As DDEMainWin = MainWindow()
        Try
            Enable(0)
            ClickRibbon("Correlation Controller")
            ' The panel is not kept, because only the mode change matters here.
            OpenPanel(Of CorrelationMainCtrl)().correlation_mode.SelectedIndex = CorrelationMode.Same
            main.controlCH2.Checked = True
            ClickRibbon("Time Base")
            ' CH2 is checked, yet only CH1's Time Base panel opens.
            Assert.Equal({CGV.GetCurrentCh(0)}, FindAll(Of TimeCtrl)(main).Select(Function(p) p.Address))

            ' CH2 is off, yet its loop-back is CH1's.
            Dim first(emu.LoopbackSignalLen - 1) As Double
            Dim second(emu.LoopbackSignalLen - 1) As Double
            emu.LoopbackGetSignal(first, 0)
            emu.LoopbackGetSignal(second, 1)
            ' A non-zero maximum keeps the equality below from passing on two all-zero traces.
            Assert.True(first.Max() > 0)
            Assert.Equal(first, second)

            ClickRibbon("Correlation Controller")
            ' Switching correlation off again must let the CH2 panel open alongside CH1's.
            OpenPanel(Of CorrelationMainCtrl)().correlation_mode.SelectedIndex = CorrelationMode.Disabled
            ClickRibbon("Time Base")
            Assert.Equal(2, FindAll(Of TimeCtrl)(main).Count)
        Finally
            ' CH2 is unchecked before Fresh, so the next test starts with a single channel shown.
            main.controlCH2.Checked = False
            Fresh()
        End Try
    End Sub

    <Fact>
    Public Sub OneTouchEnablesTheChannelAndSetsItsEnergyAndRate()
        Fresh()
        ClickRibbon("OneTouch")
        Dim panels As List(Of onetouch) = FindAll(Of onetouch)(MainWindow())
        ' OneTouch opens one panel per channel, and Find picks the one addressed to CH1.
        Assert.Equal(2, panels.Count)
        Dim panel As onetouch = panels.Find(Function(p) p.Address = CGV.GetCurrentCh(0))
        panel.ToggleSwitch1.IsOn = True
        panel.CalcEdit1.Value = 3000
        panel.CalcEdit2.Value = 2500
        Assert.Equal({1.0, 3000.0, 2500.0}, {Box().Read(0, "Enable"), Box().Read(0, "Energy"), Box().Read(0, "Rate")})
    End Sub

    <Fact>
    Public Sub TriggerLevelDecidesWhetherTheAnalogInputCaptures()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ' Monitor triggered by the MCA trigger ("Main" in the Monitor panel).
        emu.cfg.Config.MCAChannel.MonitorCfg.TriggerSelect = 1
        emu.Update_ADC_in()
        ClickRibbon("Trigger")
        Dim panel As MCASettings = OpenPanel(Of MCASettings)()
        Dim t() As MCATrace = emu.cfg.Config.MCAChannel.Traces

        ' CH1's 2000-energy pulse reaches the input at about 400 codes.
        panel.CalcEdit1.Value = 2000
        ' A level of 2000 sits above the roughly 400-code pulse, so the MCA oscilloscope reports
        ' no capture.
        Assert.False(emu.MCAOscilloscopeGetSignal(t(0).Points, t(1).Points, t(2).Points, t(3).Points, 0))
        ' Lowering the level to 50, under the pulse height, makes the same read report a capture.
        panel.CalcEdit1.Value = 50
        Assert.True(emu.MCAOscilloscopeGetSignal(t(0).Points, t(1).Points, t(2).Points, t(3).Points, 0))
        Assert.Equal(50.0, emu.cfg.Config.MCAChannel.Trigger.TriggerLevel)

        ' The decimal 0.2D entered in the box must come back from the box as the double 0.2.
        panel.CalcEdit2.Value = 0.2D
        panel.CalcEdit3.Value = 2
        Assert.Equal(0.2, Box().Read(-1, "Mca.TriggerRiseTime"))
        Assert.Equal(2.0, Box().Read(-1, "Mca.TriggerHoldoff"))
    End Sub

    ''' <summary>First loop-back point of a channel above 1000 LSB.</summary>
    Private Shared Function PulseStart(emu As EmulatorController, ch As Integer) As Integer
        Dim signal(emu.LoopbackSignalLen - 1) As Double
        emu.LoopbackGetSignal(signal, ch)
        ' FindIndex gives -1 when no point exceeds 1000, which would push the difference in the
        ' correlation test out of its range.
        Return Array.FindIndex(signal, Function(v) v > 1000)
    End Function
End Class
