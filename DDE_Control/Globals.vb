''' <summary>
''' The program's core: the connected instruments and the calls every panel shares (address
''' parsing, track-bar scaling, file and spectrum helpers). EmulatorController holds one
''' instrument's configuration and sends it to the instrument.
''' </summary>
Friend Module Globals
    ''' <summary>The connected instruments, the demo NI05DEMO included.</summary>
    Public Emulator As New List(Of EmulatorController)
    Public EmulatorDiscovery As New EmulatorEnumerotor
    Private ReadOnly Randomizer As New Random

    ''' <summary>The controller whose configuration has this serial number, or Nothing.</summary>
    Public Function FindEmulatorBySN(SN As String) As EmulatorController
        For Each emu As EmulatorController In Emulator
            If emu.cfg.Config.SerialNumber = SN Then Return emu
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Splits a panel address "SN\\CHn" into the serial and the channel. An address without a
    ''' channel part (an instrument-level panel, or "connection") gives the whole string and CH 0.
    ''' </summary>
    Public Sub GetSNandCHFromAddressString(address As String, ByRef SN As String, ByRef CH As Integer)
        Dim parts() As String = (address & "").Split(New String() {"\\"}, StringSplitOptions.None)
        SN = parts(0)
        CH = 0
        If parts.Length > 1 AndAlso parts(1).StartsWith("CH") Then Integer.TryParse(parts(1).Substring(2), CH)
    End Sub

    ''' <summary>
    ''' Splits a discovery address "BUS\\SN". BUS is a ConnectionMode name; anything else (the demo's
    ''' "DEMO") gives ConnectionMode.Invalid.
    ''' </summary>
    Public Sub GetSNandBUSromAddressString(address As String, ByRef SN As String, ByRef bus As ConnectionMode)
        Dim parts() As String = (address & "").Split(New String() {"\\"}, StringSplitOptions.None)
        Dim busName As String = ""
        SN = parts(parts.Length - 1)
        If parts.Length > 1 Then busName = parts(0)
        Select Case busName
            Case "USB2" : bus = ConnectionMode.USB2
            Case "USB3" : bus = ConnectionMode.USB3
            Case "Ethernet" : bus = ConnectionMode.Ethernet
            Case Else : bus = ConnectionMode.Invalid
        End Select
    End Sub

    ''' <summary>
    ''' Connects to the instrument SN and adds its controller, with the default configuration sent
    ''' to it. Nothing is added when it is already connected or cannot be reached.
    ''' </summary>
    Public Sub AddEmulator(SN As String, bus As ConnectionMode)
        If Not IsNothing(FindEmulatorBySN(SN)) Then Return
        Dim device As Instrument.Device = Instrument.Device.Open(SN)
        If IsNothing(device) Then Return
        Emulator.Add(New EmulatorController(device))
    End Sub

    Public Sub RemoveEmulator(SN As String)
        Dim emu As EmulatorController = FindEmulatorBySN(SN)
        If IsNothing(emu) Then Return
        emu.Disconnect()
        Emulator.Remove(emu)
    End Sub

    ''' <summary>Start-up: no instrument connected, a fresh enumerator.</summary>
    Public Sub InitializeSystem()
        Emulator.Clear()
        EmulatorDiscovery = New EmulatorEnumerotor
    End Sub

    ''' <summary>Last step of a connection: the instrument gets the configuration now in memory.</summary>
    Public Sub InitializeEmulator(SN As String)
        FindEmulatorBySN(SN).Update_All()
    End Sub

    ''' <summary>Position on a track bar [tbMin, tbMax] of a value in [min, max], kept on the bar.</summary>
    Public Function LSBToTrackBar(value As Double, min As Double, max As Double, tbMin As Integer, tbMax As Integer) As Integer
        If max = min Then Return tbMin
        Dim position As Double = tbMin + (value - min) * (tbMax - tbMin) / (max - min)
        Return CInt(Math.Max(tbMin, Math.Min(tbMax, Math.Round(position))))
    End Function

    ''' <summary>Value in [min, max] of a track bar position in [tbMin, tbMax].</summary>
    Public Function TrackBarToLSB(tbValue As Integer, min As Double, max As Double, tbMin As Integer, tbMax As Integer) As Double
        If tbMax = tbMin Then Return min
        Return min + (tbValue - tbMin) * (max - min) / (tbMax - tbMin)
    End Function

    ''' <summary>A random 64-bit seed.</summary>
    Public Function LongRandom() As ULong
        Dim bytes(7) As Byte
        Randomizer.NextBytes(bytes)
        Return BitConverter.ToUInt64(bytes, 0)
    End Function

    ''' <summary>
    ''' The numbers of a CSV or TXT file, in file order (separated by commas, semicolons, spaces,
    ''' tabs or lines; a field that is not a number, such as a header, is skipped). False when the
    ''' file cannot be read or holds no number; data is then left as it was.
    ''' </summary>
    Public Function LoadCsv(path As String, ByRef data() As Double) As Boolean
        Dim values As New List(Of Double)
        Try
            For Each line As String In IO.File.ReadAllLines(path)
                For Each field As String In line.Split(New Char() {","c, ";"c, " "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    Dim v As Double
                    If Double.TryParse(field.Trim(""""c), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v) Then values.Add(v)
                Next
            Next
        Catch ex As Exception
            Return False
        End Try
        If values.Count = 0 Then Return False
        data = values.ToArray()
        Return True
    End Function

    ''' <summary>
    ''' A Custom spectrum as it is emulated: channel i of dst takes src at (i - offset) / scale,
    ''' linearly interpolated between neighbours when interpolate is set (else the channel below).
    ''' adjustPeak rescales the result so its highest count equals the source's. dst.E is sized by
    ''' the caller; a scale of 0 (not set) counts as 1.
    ''' </summary>
    Public Sub ProcessSpectra(src As Spectrum, ByRef dst As Spectrum, scale As Double, offset As Integer, interpolate As Boolean, adjustPeak As Boolean)
        If scale <= 0 Then scale = 1
        Dim n As Integer = 0
        If Not IsNothing(src.E) Then n = Math.Min(src.length, src.E.Length)
        For i As Integer = 0 To dst.E.Length - 1
            Dim p As Double = (i - offset) / scale
            Dim j As Integer = CInt(Math.Floor(p))
            If j < 0 Or j >= n Then
                dst.E(i) = 0
            ElseIf interpolate AndAlso j + 1 < n Then
                dst.E(i) = src.E(j) + (src.E(j + 1) - src.E(j)) * (p - j)
            Else
                dst.E(i) = src.E(j)
            End If
        Next
        If adjustPeak AndAlso n > 0 Then
            Dim srcMax As Double = src.E.Take(n).Max()
            Dim dstMax As Double = dst.E.Max()
            If dstMax > 0 Then
                For i As Integer = 0 To dst.E.Length - 1
                    dst.E(i) = dst.E(i) * srcMax / dstMax
                Next
            End If
        End If
        dst.SpectraType = src.SpectraType
        dst.Name = src.Name
        dst.isValid = src.isValid
    End Sub

    ''' <summary>
    ''' AES-256 (CBC) of the text with a key derived from the passphrase (PBKDF2, random salt).
    ''' Returns Base64 of salt (16 bytes), IV (16 bytes) and cipher text.
    ''' </summary>
    Public Function AES_Encrypt(plain As String, key As String) As String
        Dim salt(15) As Byte
        Using generator As New Security.Cryptography.RNGCryptoServiceProvider
            generator.GetBytes(salt)
        End Using
        Using cipher As Security.Cryptography.Aes = Security.Cryptography.Aes.Create()
            Using derive As New Security.Cryptography.Rfc2898DeriveBytes(key, salt, 10000)
                cipher.Key = derive.GetBytes(32)
            End Using
            cipher.GenerateIV()
            Dim data() As Byte = Text.Encoding.UTF8.GetBytes(plain)
            Using encryptor As Security.Cryptography.ICryptoTransform = cipher.CreateEncryptor()
                Dim encrypted() As Byte = encryptor.TransformFinalBlock(data, 0, data.Length)
                Return Convert.ToBase64String(salt.Concat(cipher.IV).Concat(encrypted).ToArray())
            End Using
        End Using
    End Function

    ''' <summary>Holds an instrument's configuration.</summary>
    Public Class EmulatorConfig
        Public Config As GeneralSettings

        ''' <summary>
        ''' Replaces the configuration by the defaults, keeping the instrument's identity (serial,
        ''' model, versions, channel count). Every array the panels index is created.
        ''' </summary>
        Public Sub Allocate()
            Dim fresh As New GeneralSettings
            fresh.SerialNumber = Config.SerialNumber
            fresh.InstrumentVersion = Config.InstrumentVersion
            fresh.HWVersion = Config.HWVersion
            fresh.NChannels = Config.NChannels
            ReDim fresh.Channel(2)
            For i As Integer = 0 To 2
                fresh.Channel(i) = DefaultChannel(i = 2)
            Next
            ' Delay steps in us: a coarse step is one 4 ns sample.
            fresh.CorrelationConfiguration.LargeStep = 0.004
            fresh.CorrelationConfiguration.FineStep = 0.0001
            fresh.CorrelationConfiguration.TemperatureControl.SetPoint = 25
            ReDim fresh.GlobalConfiguration.DinPin(1)
            ReDim fresh.GlobalConfiguration.DoutPin(1)
            For i As Integer = 0 To 1
                fresh.GlobalConfiguration.DoutPin(i).PulseLen = 1
            Next
            With fresh.MCAChannel
                .Gain = 1
                ReDim .Spectra(0)
                .Spectra(0).SpectrumLength = 16384
                ReDim .Spectra(0).Spectrum(16383)
                ReDim .Traces(3)
                ReDim .MonitorCfg.Trace(3)
                For i As Integer = 0 To 3
                    .Traces(i).TraceLength = 4096
                    ReDim .Traces(i).Points(4095)
                    .MonitorCfg.Trace(i).Gain = 1
                    .MonitorCfg.Trace(i).Visible = True
                    .MonitorCfg.Trace(i).Type = traceType.DIGITAL
                    If i < 2 Then .MonitorCfg.Trace(i).Type = traceType.ANALOG
                Next
                .MonitorCfg.Trace(1).Id = 1
                .MonitorCfg.Trace(3).Id = 1
                .MonitorCfg.TriggerVal = 100
                .MonitorCfg.Length = 1
                .MonitorCfg.Delay = 1024
                .Trigger.TriggerLevel = 100
                .Trigger.TriggerRiseTime = 0.1
                .Trigger.TriggerHoldoff = 1
                .Filter.ExpTau = 10
                .Filter.TrapRiseTime = 1
                .Filter.TrapFlatTop = 0.5
                .Filter.TrapGain = 1
                .Filter.PeakingMean = 2
                .Filter.TrapBaselineMean = 2
                .Filter.BaselineHold = 1
                .Filter.PeakHoldoff = 1
                .RunControl.Emin = 1
                .RunControl.Emax = 16383
                .RunControl.ELimitVal = 1000
            End With
            Config = fresh
        End Sub

        Private Shared Function DefaultChannel(reduced As Boolean) As ChannelConfiguration
            Dim c As New ChannelConfiguration
            c.ReducedChannel = reduced
            c.Conversions = New ConversionTools
            c.OutputConfiguration.Gain = 1
            c.EnergyConfiguration.Energy = 2000
            c.TimeConfiguration.Rate = 1000
            c.ShapeConfiguration.RiseTime = 0.1
            c.ShapeConfiguration.FallTime = 10
            ReDim c.ShapeConfiguration.CustomShape(3)
            ReDim c.BaselineConfiguration.BaselineNodes.f(4095)
            For i As Integer = 0 To 4095
                c.BaselineConfiguration.BaselineNodes.f(i).X = i
            Next
            c.NoiseConfiguration.Interference.TimePeriod = 100
            c.TransientResetConfig.limitMAx = 16384
            c.TransientResetConfig.riseTime = 0.1
            c.AWGParams.ClockPerStep = 1
            c.AWGParams.Gain = 1
            ' 1 kHz into 1 MΩ (load 1, "M" of the panel's R/k/M).
            c.AWGParams.Freq = 1000
            c.AWGParams.load = 1
            c.AWGParams.ARS = 2
            c.Debug.RunPause = True
            c.Debug.TargetCount = 1
            c.Debug.TargetTime = 5
            With c.RandomGeneratorConfiguration
                .RNGEnergy.Seed = LongRandom().ToString("X")
                .RNGTime.Seed = LongRandom().ToString("X")
                .RNGMultishape.Seed = LongRandom().ToString("X")
                .RNGNoise.Seed = LongRandom().ToString("X")
                .RNGFliker.Seed = LongRandom().ToString("X")
            End With
            Return c
        End Function
    End Class

    ''' <summary>
    ''' One connected instrument: its configuration (cfg.Config, which the panels edit) and the calls
    ''' that send parts of it to the instrument or read the instrument's data back into it.
    ''' </summary>
    Public Class EmulatorController
        Public cfg As New EmulatorConfig
        Private ReadOnly Device As Instrument.Device
        ''' <summary>Instrument-wide settings go to channel -1 of the instrument.</summary>
        Private Const Instr As Integer = -1

        Public Sub New(device As Instrument.Device)
            Me.Device = device
            cfg.Config.SerialNumber = device.Serial
            cfg.Config.InstrumentVersion = [Enum].Parse(GetType(InstrumentVersion), device.Model)
            cfg.Config.NChannels = device.Channels
            cfg.Config.HWVersion.FPGAFirmwareVersion = device.FpgaFirmware
            cfg.Config.HWVersion.uCFirmwareVersion = device.McuFirmware
            cfg.Config.HWVersion.release = device.Release
            cfg.Allocate()
            Update_All()
        End Sub

        Public Sub Disconnect()
            Device.Close()
        End Sub

        Private Sub Send(ch As Integer, name As String, value As Double)
            Device.Write(ch, name, value)
        End Sub

        Private Sub Send(ch As Integer, name As String, value As Boolean)
            If value Then
                Device.Write(ch, name, 1)
            Else
                Device.Write(ch, name, 0)
            End If
        End Sub

        Private Sub SendArray(ch As Integer, name As String, values As IEnumerable(Of Double))
            If IsNothing(values) Then values = New Double() {}
            Device.WriteArray(ch, name, values.ToArray())
        End Sub

        Public Sub Update_All()
            Update_Globals()
            Update_Correlation()
            Update_Clima()
            Update_ADC_in()
            For ch As Integer = 0 To cfg.Config.Channel.Length - 1
                Update_Generals(ch)
                Update_Energy(ch)
                Update_Energy_Spectrum(ch)
                Update_Energy_Sequence(ch)
                Update_Time(ch)
                Update_Shape(ch)
                Update_Shape_Custom(ch)
                Update_Noise(ch)
                Update_Noise_Interference(ch)
                Update_BaselinePoints(ch)
                Update_Random(ch)
                UpdateDebug_RunControlModo(ch)
                UpdateDebug_RunControlEnable(ch)
            Next
            UpdateWaveformGenerator()
        End Sub

        ''' <summary>Digital inputs and outputs, and the energy calibration points.</summary>
        Public Sub Update_Globals()
            With cfg.Config.GlobalConfiguration
                For i As Integer = 0 To .DinPin.Length - 1
                    Send(Instr, "Din" & i & ".Mode", .DinPin(i).DinMode)
                Next
                For i As Integer = 0 To .DoutPin.Length - 1
                    Send(Instr, "Dout" & i & ".Mode", .DoutPin(i).DoutMode)
                    Send(Instr, "Dout" & i & ".PulseLen", .DoutPin(i).PulseLen)
                    Send(Instr, "Dout" & i & ".Delay", .DoutPin(i).Delay)
                Next
                Send(Instr, "Calibration.LSB1", .EnergyCalibrationPoints.Point1.LSB)
                Send(Instr, "Calibration.KeV1", .EnergyCalibrationPoints.Point1.KeV)
                Send(Instr, "Calibration.LSB2", .EnergyCalibrationPoints.Point2.LSB)
                Send(Instr, "Calibration.KeV2", .EnergyCalibrationPoints.Point2.KeV)
            End With
        End Sub

        ''' <summary>Enable, mode, output stage and transistor-reset settings of a channel.</summary>
        Public Sub Update_Generals(ch As Integer)
            With cfg.Config.Channel(ch)
                .Conversions.Range = .OutputConfiguration.ChannelRange
                Send(ch, "Enable", .Enable)
                Send(ch, "ChannelMode", .ChannelMode)
                Send(ch, "Range", .OutputConfiguration.ChannelRange)
                Send(ch, "FilterAA", .OutputConfiguration.FilterAA)
                Send(ch, "FilterOut", .OutputConfiguration.FilterOut)
                Send(ch, "PreamplifierMode", .OutputConfiguration.PreamplifierMode)
                Send(ch, "Gain", .OutputConfiguration.Gain)
                Send(ch, "Offset", .OutputConfiguration.Offset)
                Send(ch, "Invert", .OutputConfiguration.Invert)
                Send(ch, "Resolution", .OutputConfiguration.SpectrumResolution)
                Send(ch, "Quantization", .OutputConfiguration.SpectrumQuantization)
                Send(ch, "Impedance", .Conversions.Impedance)
                Send(ch, "TR.Limit", .TransientResetConfig.limitMAx)
                Send(ch, "TR.Scale", .TransientResetConfig.scale)
                Send(ch, "TR.RiseTime", .TransientResetConfig.riseTime)
                Send(ch, "TR.Offset", .TransientResetConfig.offset)
                Send(ch, "AWG.Enabled", .AWGParams.Enabled)
            End With
        End Sub

        Public Sub Update_Energy(ch As Integer)
            Send(ch, "EnergyMode", cfg.Config.Channel(ch).EnergyConfiguration.EnergyMode)
            Send(ch, "Energy", cfg.Config.Channel(ch).EnergyConfiguration.Energy)
        End Sub

        ''' <summary>The loaded spectrum; a Custom one as ProcessSpectra makes it.</summary>
        Public Sub Update_Energy_Spectrum(ch As Integer)
            Dim loaded As Spectrum = cfg.Config.Channel(ch).EnergyConfiguration.LoadedSpectrum
            If loaded.isValid AndAlso loaded.SpectraType = SpectraTypeEnum.Custom AndAlso Not IsNothing(loaded.E) Then
                Dim processed As New Spectrum
                ReDim processed.E(loaded.length - 1)
                ProcessSpectra(loaded, processed, loaded.scale, loaded.offset, loaded.interpole, loaded.adjpeek)
                SendArray(ch, "EnergySpectrum", processed.E)
            ElseIf loaded.isValid Then
                SendArray(ch, "EnergySpectrum", loaded.E)
            Else
                SendArray(ch, "EnergySpectrum", Nothing)
            End If
        End Sub

        Public Sub Update_Energy_Sequence(ch As Integer)
            Dim sequence As Sequence = cfg.Config.Channel(ch).EnergyConfiguration.LoadedSequence
            If sequence.isValid Then
                SendArray(ch, "EnergySequence", sequence.P.Take(sequence.length))
            Else
                SendArray(ch, "EnergySequence", Nothing)
            End If
        End Sub

        ''' <summary>Time base: mode, rate, pile-up limit, dead time and the time sequence (us).</summary>
        Public Sub Update_Time(ch As Integer)
            With cfg.Config.Channel(ch).TimeConfiguration
                Send(ch, "TimeMode", .TimeMode)
                Send(ch, "Rate", .Rate)
                Send(ch, "PileupLimit", .PileupLimit)
                Send(ch, "DeadtimeMode", .DeadtimeMode)
                Send(ch, "Deadtime", .Deatime)
                If .LoadedSequence.isValid Then
                    SendArray(ch, "TimeSequence", .LoadedSequence.P)
                Else
                    SendArray(ch, "TimeSequence", Nothing)
                End If
            End With
        End Sub

        Public Sub Update_Shape(ch As Integer)
            With cfg.Config.Channel(ch).ShapeConfiguration
                Send(ch, "ShapeMode", .ShapeMode)
                Send(ch, "RiseTime", .RiseTime)
                Send(ch, "FallTime", .FallTime)
                Send(ch, "Interp.RisingOn", .ShapeInterpolator.RisingEdgeEnable)
                Send(ch, "Interp.Rising", .ShapeInterpolator.RisingEdgeValue)
                Send(ch, "Interp.FallingOn", .ShapeInterpolator.FallingEdgeEnable)
                Send(ch, "Interp.Falling", .ShapeInterpolator.FallingEdgeValue)
                Send(ch, "Interp.Corner", .ShapeInterpolator.CornerIndex)
            End With
        End Sub

        ''' <summary>The four custom shapes (an invalid one as empty) and their probabilities.</summary>
        Public Sub Update_Shape_Custom(ch As Integer)
            Dim shapes() As CustomShape = cfg.Config.Channel(ch).ShapeConfiguration.CustomShape
            For i As Integer = 0 To shapes.Length - 1
                If shapes(i).isValid Then
                    SendArray(ch, "CustomShape" & i, shapes(i).points)
                Else
                    SendArray(ch, "CustomShape" & i, Nothing)
                End If
            Next
            SendArray(ch, "CustomProbability", shapes.Select(Function(s) s.Probability))
        End Sub

        ''' <summary>Noise amplitudes (0 when switched off) and the interference timing.</summary>
        Public Sub Update_Noise(ch As Integer)
            With cfg.Config.Channel(ch).NoiseConfiguration
                Send(ch, "White", Amplitude(.WhiteNoise.Enable, .WhiteNoise.Amplitude))
                Send(ch, "Random", Amplitude(.RandomNoise.Enable, .RandomNoise.Amplitude))
                Send(ch, "Flicker", Amplitude(.FlikerNoise.Enable, .FlikerNoise.Amplitude))
                Send(ch, "FlickerFreq", .FlikerNoise.param1)
                Send(ch, "Walk", Amplitude(.RandomWalk.Enable, .RandomWalk.Amplitude))
                Send(ch, "Shot", Amplitude(.ShotNoise.Enable, .ShotNoise.Amplitude))
                Send(ch, "ShotProbability", .ShotNoise.param1)
                Send(ch, "Interference.On", .Interference.Enable)
                Send(ch, "Interference.Random", .Interference.TimeDistribution = InterferenceDistribution.Random)
                Send(ch, "Interference.RandomAmplitude", .Interference.AmplitudeDistribution = InterferenceDistribution.Random)
                Send(ch, "Interference.Period", .Interference.TimePeriod)
            End With
        End Sub

        Private Shared Function Amplitude(enable As Boolean, value As Double) As Double
            If enable Then Return value
            Return 0
        End Function

        Public Sub Update_Noise_Interference(ch As Integer)
            Dim wave As Sequence = cfg.Config.Channel(ch).NoiseConfiguration.Interference.LoadedInterference
            If wave.isValid Then
                SendArray(ch, "Interference", wave.P)
            Else
                SendArray(ch, "Interference", Nothing)
            End If
        End Sub

        Public Sub Update_Baseline(ch As Integer)
            With cfg.Config.Channel(ch).BaselineConfiguration
                Send(ch, "BaselineMode", .BaselineDriftMode)
                Send(ch, "BaselineMin", .DriftLimits.min)
                Send(ch, "BaselineMax", .DriftLimits.max)
                Send(ch, "BaselineSlow", .SlowInterpolator)
                Send(ch, "BaselineFast", .FastInterpolator)
            End With
        End Sub

        ''' <summary>The baseline settings and its nodes (their levels, in node order).</summary>
        Public Sub Update_BaselinePoints(ch As Integer)
            Update_Baseline(ch)
            Dim nodes() As BaselineNode = cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f
            If IsNothing(nodes) Then
                SendArray(ch, "BaselineNodes", Nothing)
            Else
                SendArray(ch, "BaselineNodes", nodes.Select(Function(n) CDbl(n.Y)))
            End If
        End Sub

        ''' <summary>
        ''' Seeds the channel's generators: an enabled one (with the global switch on) repeats from
        ''' its hexadecimal seed, the others run free.
        ''' </summary>
        Public Sub Update_Random(ch As Integer)
            With cfg.Config.Channel(ch).RandomGeneratorConfiguration
                Dim generators() As RandomGeneratorElement = { .RNGEnergy, .RNGTime, .RNGMultishape, .RNGNoise, .RNGFliker}
                For i As Integer = 0 To generators.Length - 1
                    Dim seed As ULong
                    ULong.TryParse(generators(i).Seed, Globalization.NumberStyles.HexNumber, Globalization.CultureInfo.InvariantCulture, seed)
                    Device.Seed(ch, i, .GlobalRNGEnable AndAlso generators(i).Enable, seed)
                Next
            End With
        End Sub

        Public Sub Update_Clima()
            Send(Instr, "Clima.Mode", cfg.Config.CorrelationConfiguration.TemperatureControl.ClimateMode)
            Send(Instr, "Clima.SetPoint", cfg.Config.CorrelationConfiguration.TemperatureControl.SetPoint)
        End Sub

        ''' <summary>Correlation mode, delay between the channels and its sweep.</summary>
        Public Sub Update_Correlation()
            With cfg.Config.CorrelationConfiguration
                Send(Instr, "CorrelationMode", .CorrelationMode)
                Send(Instr, "DelayCoarse", .DelayCoarse)
                Send(Instr, "DelayFine", .DelayFine)
                Send(Instr, "DelayUs", .DelayUs)
                Send(Instr, "Sweep.On", .Sweep.Enable)
                Send(Instr, "Sweep.Min", .Sweep.Limits.min)
                Send(Instr, "Sweep.Max", .Sweep.Limits.max)
                Send(Instr, "Sweep.Speed", .Sweep.Speed)
                Send(Instr, "Sweep.Steps", .Sweep.Steps)
                Send(Instr, "CorrelatedID", .CorrelatedID)
            End With
        End Sub

        ''' <summary>The analog input: front end, MCA trigger, filter and run control, and the monitor.</summary>
        Public Sub Update_ADC_in()
            With cfg.Config.MCAChannel
                Send(Instr, "Mca.MixA", .EnableMixA)
                Send(Instr, "Mca.MixB", .EnableMixB)
                Send(Instr, "Mca.Decimator", .Decimator)
                Send(Instr, "Mca.Invert", .Invert)
                Send(Instr, "Mca.Gain", .Gain)
                Send(Instr, "Mca.Offset", .Offset)
                Send(Instr, "Mca.InputDynamic", .InputDynamic)
                Send(Instr, "Mca.InputImpedance", .InputImpedance)
                Send(Instr, "Mca.SpectrumLength", .Spectra(.SelectedSpectrum).SpectrumLength)
                Send(Instr, "Mca.TriggerLevel", .Trigger.TriggerLevel)
                Send(Instr, "Mca.TriggerRiseTime", .Trigger.TriggerRiseTime)
                Send(Instr, "Mca.TriggerHoldoff", .Trigger.TriggerHoldoff)
                Send(Instr, "Mca.ExpTau", .Filter.ExpTau)
                Send(Instr, "Mca.TrapRiseTime", .Filter.TrapRiseTime)
                Send(Instr, "Mca.TrapFlatTop", .Filter.TrapFlatTop)
                Send(Instr, "Mca.TrapFlatTopDelay", .Filter.TrapFlatTopDelay)
                Send(Instr, "Mca.TrapGain", .Filter.TrapGain)
                Send(Instr, "Mca.BaselineMean", .Filter.TrapBaselineMean)
                Send(Instr, "Mca.PeakingMean", .Filter.PeakingMean)
                Send(Instr, "Mca.BaselineHold", .Filter.BaselineHold)
                Send(Instr, "Mca.PeakHoldoff", .Filter.PeakHoldoff)
                Send(Instr, "Mca.Emin", .RunControl.Emin)
                Send(Instr, "Mca.Emax", .RunControl.Emax)
                Send(Instr, "Mca.ELimit", .RunControl.ELimit)
                Send(Instr, "Mca.ELimitVal", .RunControl.ELimitVal)
                Send(Instr, "Mca.Run", .RunControl.Run_NStop)
                Send(Instr, "Mon.TriggerSelect", .MonitorCfg.TriggerSelect)
                Send(Instr, "Mon.TriggerVal", .MonitorCfg.TriggerVal)
                Send(Instr, "Mon.Length", .MonitorCfg.Length)
                Send(Instr, "Mon.Delay", .MonitorCfg.Delay)
                For i As Integer = 0 To .MonitorCfg.Trace.Length - 1
                    Send(Instr, "Mon.Probe" & i, .MonitorCfg.Trace(i).Id)
                Next
            End With
        End Sub

        ''' <summary>The waveform memory and clock of every channel (DC mode sends an empty memory: 0 V).</summary>
        Public Sub UpdateWaveformGenerator()
            For ch As Integer = 0 To cfg.Config.Channel.Length - 1
                With cfg.Config.Channel(ch).AWGParams
                    Send(ch, "AWG.Mode", .AVG_MODE)
                    Send(ch, "AWG.ClockPerStep", .ClockPerStep)
                    If .AVG_MODE = AVGMODE.DC Or IsNothing(.Data) Then
                        SendArray(ch, "AWG", Nothing)
                    Else
                        SendArray(ch, "AWG", .Data.Take(Math.Min(.DataLen, .Data.Length)).Select(Function(v) CDbl(v)))
                    End If
                End With
            Next
        End Sub

        ''' <summary>Only the clock per step of every channel; the memory stays.</summary>
        Public Sub UpdateWaveformGeneratorSCALER()
            For ch As Integer = 0 To cfg.Config.Channel.Length - 1
                Send(ch, "AWG.ClockPerStep", cfg.Config.Channel(ch).AWGParams.ClockPerStep)
            Next
        End Sub

        ''' <summary>Restarts the run of a channel (running when Debug.RunPause), targets counted anew.</summary>
        Public Sub UpdateDebug_Restart(ch As Integer)
            Send(ch, "RunPause", cfg.Config.Channel(ch).Debug.RunPause)
            Device.Run(ch, cfg.Config.Channel(ch).Debug.RunPause, True)
        End Sub

        Public Sub UpdateDebug_ResetStat(ch As Integer)
            Device.ResetStatistics(ch)
        End Sub

        ''' <summary>Run target: mode (0 free, 1 run time, 2 real time, 3 count, 4 real count, 5 stop), count, time (s).</summary>
        Public Sub UpdateDebug_RunControlModo(ch As Integer)
            With cfg.Config.Channel(ch).Debug
                Send(ch, "TargetMode", .TargetMode)
                Send(ch, "TargetCount", .TargetCount)
                Send(ch, "TargetTime", .TargetTime)
            End With
        End Sub

        ''' <summary>Runs or pauses the channel as Debug.RunPause says.</summary>
        Public Sub UpdateDebug_RunControlEnable(ch As Integer)
            Send(ch, "RunPause", cfg.Config.Channel(ch).Debug.RunPause)
            Device.Run(ch, cfg.Config.Channel(ch).Debug.RunPause, False)
        End Sub

        ''' <summary>Reads the channel's run statistics into Debug.Status.</summary>
        Public Sub UpdateDebug_Status(ch As Integer)
            Dim s(11) As Double
            Device.ReadStatus(ch, s)
            With cfg.Config.Channel(ch).Debug.Status
                .run_time = s(0)
                .sat_time = s(1)
                .busy_time = s(2)
                .real_time = s(3)
                .cnt_event = ToCount(s(4))
                .sat_event = ToCount(s(5))
                .lost_event = ToCount(s(6))
                .measured_rate = s(7)
                .real_event = ToCount(s(8))
                .busy_flag = ToCount(s(9))
                .sat_flag = ToCount(s(10))
                .e_flag = ToCount(s(11))
            End With
        End Sub

        Private Shared Function ToCount(v As Double) As UInteger
            Return CUInt(Math.Max(0, Math.Min(UInteger.MaxValue, Math.Round(v))))
        End Function

        Public ReadOnly Property LoopbackSpectrumLen As Integer
            Get
                Return 4097
            End Get
        End Property

        Public ReadOnly Property LoopbackSignalLen As Integer
            Get
                Return 4097
            End Get
        End Property

        ''' <summary>Live spectrum of the pulses the channel emits (bin = energy / 4).</summary>
        Public Sub LoopbackGetSpectrum(buf() As Double, ch As Integer)
            Device.GetSpectrum(ch, buf)
        End Sub

        ''' <summary>Live output of the channel, LSB, 16 ns a point.</summary>
        Public Sub LoopbackGetSignal(buf() As Double, ch As Integer)
            Device.GetSignal(ch, buf)
        End Sub

        Public Sub LoopbackResetSpectrum(ch As Integer)
            Device.ResetSpectrum(ch)
        End Sub

        ''' <summary>One triggered capture of the analog input's probes; False when nothing triggered.</summary>
        Public Function MCAOscilloscopeGetSignal(ByRef a() As Integer, ByRef b() As Integer, ByRef c() As Integer, ByRef d() As Integer, ch As Integer) As Boolean
            Return Device.GetScope(a, b, c, d)
        End Function

        ''' <summary>Reads the MCA spectrum into the selected MCA spectrum.</summary>
        Public Sub DownloadSpectrum()
            With cfg.Config.MCAChannel
                Device.GetMcaSpectrum(.Spectra(.SelectedSpectrum).Spectrum)
            End With
        End Sub

        ''' <summary>Clears the MCA spectrum and restarts its run targets.</summary>
        Public Sub ResetSpectrum()
            Device.ResetMcaSpectrum()
        End Sub

        Public Sub ClockGet(ByRef clkIn As UInteger, ByRef clkOut As UInteger)
            Device.GetClock(clkIn, clkOut)
        End Sub

        ''' <summary>Writes the clock routing to flash; it applies after a restart of the instrument.</summary>
        Public Sub ClockSet(clkIn As UInteger, clkOut As UInteger)
            Device.SetClock(clkIn, clkOut)
        End Sub

        ''' <summary>Writes calibration slot 0..3 (CH1 V2, CH1 V10, CH2 V2, CH2 V10) to flash.</summary>
        Public Sub WriteCalibration(gainCoeff As Double, offset As Double, k As Double, slot As Integer)
            Device.WriteCalibration(slot, gainCoeff, offset, k)
        End Sub

        Public Function ProbeConnection() As Boolean
            Return Device.Ping()
        End Function

        ''' <summary>
        ''' True when read: activated (0 = not activated), seconds of the grace period elapsed, and
        ''' whether the grace period is over.
        ''' </summary>
        Public Function ReadActivationStatus(ByRef activated As UInteger, ByRef elapsed As UInteger, ByRef graceExpired As UInteger) As Boolean
            Return Device.ReadActivation(activated, elapsed, graceExpired)
        End Function

        ''' <summary>Sends an activation code; True when the instrument accepts it.</summary>
        Public Function Activate(code As String) As Boolean
            Return Device.Activate(code)
        End Function

        ''' <summary>The value kept within the instrument's range for the parameter (unchanged when it has none).</summary>
        Public Function CB_ClampToRange(param As RalreRel.Capabilities, value As Double) As Double
            Dim min, max As Double
            If Not Device.Range(param.ToString(), min, max) Then Return value
            Return Math.Max(min, Math.Min(max, value))
        End Function

        Public Function CB_VerifySupported(feature As RalreRel.Capabilities) As Boolean
            Return Device.Supports(feature.ToString())
        End Function
    End Class
End Module
