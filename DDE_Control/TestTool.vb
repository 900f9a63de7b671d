''' <summary>
''' Drives a test panel that puts one emulator into fixed pulser presets. The emulator is chosen by
''' the serial number parsed from CGV.GetCurrentCh(0). On load, the code writes a full baseline for
''' channels 0 and 1 plus the correlation, Din/Dout and MCA settings, overwrites the pulse fields a
''' second time and pushes the result with Update_All. Each tab selection then rewrites a subset of
''' those fields according to the tab index and pushes again, so any setting a tab does not assign
''' keeps whatever the load or an earlier tab left. The buttons change a single MCA input field and
''' push it with Update_ADC_in; every handler resolves the serial number again, so the target
''' follows the current channel at the moment of the event.
''' </summary>
Public Class TestTool
    ''' <summary>
    ''' Runs once when the form loads and builds the starting state in two passes. The first pass
    ''' sets every field the tabs rely on, including noise, deadtime and MCA monitor values that no
    ''' tab touches. The second pass replaces the pulse-specific fields with exactly the values tab
    ''' 0 uses, so the form opens in the tab 0 preset.
    ''' </summary>
    Private Sub TestTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SN As String
        Dim ch As Integer

        ' The serial number parsed here selects the emulator for every following line; each
        ' assignment repeats the FindEmulatorBySN lookup with this same SN.
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)

        Dim i As Integer
        ' Indexes 0 and 1 cover the two channels. The Channel(i) lines touch a different channel
        ' on each pass, while the correlation, Din/Dout and MCA lines write identical values on
        ' both passes, so their outcome does not depend on the loop count.
        For i = 0 To 1
            ' The preamplifier mode is assigned only here; no tab handler changes it afterwards.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.PreamplifierMode = PreamplifierMode.ContinuosReset
            ' 16384 is transient: the second loop sets 16383 before the final Update_All, although
            ' the Update_All inside this loop does push 16384 first.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16384
            FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed

            ' All five noise amplitudes are zeroed only in this handler; no tab or button assigns
            ' them again, so they stay at zero while the form is used.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).NoiseConfiguration.FlikerNoise.Amplitude = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).NoiseConfiguration.RandomNoise.Amplitude = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).NoiseConfiguration.RandomWalk.Amplitude = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).NoiseConfiguration.ShotNoise.Amplitude = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).NoiseConfiguration.WhiteNoise.Amplitude = 0
            ' Deadtime is disabled only here; the tab presets leave DeadtimeMode as set at load.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.DeadtimeMode = DeadtimeMode.Disabled
            FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
            ' Rate 1000 is replaced by 1 in the second loop, so after load each channel runs at
            ' rate 1, the value every tab also writes.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1000

            ' Interference, channel mode Pulser, and the range, filter, gain, offset and invert
            ' values below form the baseline; the range and filter values are later rewritten per
            ' tab, while ChannelMode and Interference are set nowhere else.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).NoiseConfiguration.Interference.Enable = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).ChannelMode = ChannelMode.Pulser
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

            ' Correlation is disabled here and again by every tab branch, so no tab can leave it
            ' enabled.
            FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

            ' All four pins start disabled. The pulse lengths of 1000 and delays of 100 are set
            ' only here, so tab 5, which drives the Dout pins, uses these timings.
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).PulseLen = 1000
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).PulseLen = 1000
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).Delay = 100
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).Delay = 100

            ' Decimator, mixers, gain, invert and the monitor trigger settings are set only in
            ' this handler. The tab handler writes MCAChannel fields only on tab 7, and the
            ' buttons write only InputDynamic and InputImpedance.
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.Decimator = 0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.EnableMixA = False
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.EnableMixB = False
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.Gain = 1.0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = 0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputImpedance = 0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.Invert = False
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.TriggerSelect = 0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.TriggerVal = 400
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Length = 1
            ' Delay 200 is written only here, and tab 7 sets 1500 without any other tab restoring
            ' 200. After tab 7 has been selected, the delay therefore stays 1500 until the form
            ' loads again.
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Delay = 200
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Id = 0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Id = 1
            ' Update_All runs inside the loop, so it is called twice. After the first pass,
            ' channel 1 still holds whatever it had before the form loaded, and only the second
            ' call carries both channels' baseline.
            FindEmulatorBySN(SN).Update_All()
        Next


        ' The second pass rewrites the pulse fields to the tab 0 preset: energy 16383, rate 1,
        ' fall time 1, rise time 0, auto shape, range V2, filters off, all pins disabled.
        For i = 0 To 1

            FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
            FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
            FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
            FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
            ' ShapeConfiguration is first assigned here; the first loop leaves it untouched, so
            ' the pushes inside that loop sent whatever shape the emulator already held.
            FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 1
            FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
            FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
            FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

            FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
            FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
        Next

        ' A single push after both channels are set, so the emulator ends with the combined final
        ' state rather than the intermediate one sent inside the first loop.
        FindEmulatorBySN(SN).Update_All()


    End Sub

  
    ''' <summary>
    ''' Applies a preset chosen by e.PageIndex. Every branch writes the same set of fields for
    ''' channels 0 and 1 and differs from its neighbours in only a few values. The branches are
    ''' separate If blocks, but a given index matches at most one of them. An index outside 0 to 7
    ''' changes nothing yet still reaches the Update_All at the end, which resends the current
    ''' configuration.
    ''' </summary>
    Private Sub XtraTabControl1_Selected(sender As System.Object, e As DevExpress.XtraTab.TabPageEventArgs) Handles XtraTabControl1.Selected
        Dim SN As String
        Dim ch As Integer
        ' The serial number is parsed again on each tab change, so a change of current channel
        ' since load redirects the preset to a different emulator.
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        ' Tab 0 sets energy 16383, rate 1, fall time 1, range V2, both filters off and all
        ' Din/Dout pins disabled. These are the same values the second loop of the load handler
        ' writes.
        If e.PageIndex = 0 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            Next
        End If


        ' Tab 1 writes exactly the same values as tab 0, so switching between these two tabs
        ' leaves the configuration unchanged.
        If e.PageIndex = 1 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            Next

        End If


        ' Tab 2 differs from tab 1 only in FallTime, which is 50 instead of 1.
        If e.PageIndex = 2 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                ' Example: going from tab 1 to tab 2 changes only this field, from 1 to 50, for
                ' both channels before the single Update_All.
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 50
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            Next
        End If

        ' Tab 3 keeps tab 2's fall time of 50 and switches ChannelRange from V2 to V10.
        If e.PageIndex = 3 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 50
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V10
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            Next
        End If

        ' Tab 4 is tab 3 with FilterAA and FilterOut both turned on.
        If e.PageIndex = 4 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 50
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V10
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            Next
        End If

        ' Tab 5 is tab 4 plus the two Dout pins driven in AcceptedTrigger_0 and AcceptedTrigger_1
        ' modes.
        If e.PageIndex = 5 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 50
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V10
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                ' Every other tab writes Disabled to both Dout pins, so these modes last only
                ' while tab 5 is the last tab selected.
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.AcceptedTrigger_0
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.AcceptedTrigger_1
            Next
        End If


        ' This block sets the two Din pins and disables both Dout pins, so none of the Dout modes
        ' left by the previously selected tab carries over.
        If e.PageIndex = 6 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 16383
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 50
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V10
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                ' Every tab except this one writes Disabled to both Din pins, so the veto modes
                ' are removed as soon as another tab is selected.
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.OutputVETO1
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.OutputVETO2
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            Next
        End If

        ' Tab 7 departs furthest from the other presets. Energy drops to 4000, fall time returns
        ' to 1 and the range returns to V2, while both filters stay on. It is also the only tab
        ' that writes MCAChannel settings and changes the plot layout.
        If e.PageIndex = 7 Then

            Dim i As Integer
            For i = 0 To 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.Energy = 4000
                FindEmulatorBySN(SN).cfg.Config.Channel(i).EnergyConfiguration.EnergyMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.TimeMode = EnergyMode.Fixed
                FindEmulatorBySN(SN).cfg.Config.Channel(i).TimeConfiguration.Rate = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.FallTime = 1
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.RiseTime = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).ShapeConfiguration.ShapeMode = ShapeMode.Auto
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterAA = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.FilterOut = True
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Gain = 1.0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
                FindEmulatorBySN(SN).cfg.Config.Channel(i).OutputConfiguration.Invert = False
                FindEmulatorBySN(SN).cfg.Config.Channel(i).Enable = True

                FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled

                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
                FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
                ' InputDynamic and InputImpedance go back to 0, undoing any choice made with the
                ' buttons; on the other tabs the button choices persist.
                FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = 0
                FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputImpedance = 0

                ' Monitor delay 1500 replaces the 200 set at load, and no other tab writes this
                ' field.
                FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Delay = 1500

            Next
            ' RelayoutPlot is called only in this branch, so the RealtimeSignalOnly layout remains
            ' after moving to another tab.
            DDEMainWin.User2.RelayoutPlot(multiplot.plotMode.RealtimeSignalOnly)
        End If

        ' One push per tab change, after the matching branch, covering channel, pin and MCA edits
        ' together.
        FindEmulatorBySN(SN).Update_All()
    End Sub

    Private Sub XtraTabPage8_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles XtraTabPage8.Paint

    End Sub

    ''' <summary>
    ''' Buttons 1 to 4 set InputDynamic to 0, 1, 2 and 3 respectively. The choice stays in cfg until
    ''' another of these buttons is pressed, tab 7 resets it to 0, or the form reloads.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim SN As String
        Dim ch As Integer
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = 0
        ' Update_ADC_in is called here instead of the Update_All used by the load and tab
        ' handlers.
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim SN As String
        Dim ch As Integer
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = 1
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim SN As String
        Dim ch As Integer
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = 2
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim SN As String
        Dim ch As Integer
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = 3
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub

    ''' <summary>
    ''' Buttons 5 and 6 set InputImpedance to 0 and 1 in the same way, independently of the
    ''' InputDynamic value chosen with buttons 1 to 4. Tab 7 likewise resets this value to 0.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim SN As String
        Dim ch As Integer
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputImpedance = 0
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim SN As String
        Dim ch As Integer
        GetSNandCHFromAddressString(CGV.GetCurrentCh(0), SN, ch)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputImpedance = 1
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub
End Class
