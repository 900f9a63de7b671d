''' <summary>
''' Calibrates a two-channel emulator, which it finds by the serial number parsed from the current
''' address string. On load it puts both channels into pulser mode with energy, noise and
''' compensation cleared, sends the whole configuration and starts a 250 ms timer. Each tick copies
''' the range and offset chosen by the checkboxes into channels 0 and 1 and resends them, so the
''' output follows the user's choice while it is measured. Button1 turns eight typed readings into a
''' slope, an offset and a matching coefficient per channel and range, then writes four calibration
''' entries. Closing the form stops the timer.
''' </summary>
Public Class Calibration
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Sn As String
        Dim i As Integer
        ' Only Sn is used here. Every access below looks the emulator up again by that serial
        ' number.
        Call GetSNandCHFromAddressString(CGV.GetCurrentCh(0), Sn, i)

        ' Each channel has four boxes: V2 or V10, each with offset 0 or 30000. The blocks are not
        ' exclusive, so the last checked one wins. For example, with CH1_1 and CH1_3 both checked,
        ' channel 0 ends at V10 with offset 30000.
        If CH1_0.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.Offset = 0
        End If
        If CH1_1.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.Offset = 30000
        End If
        If CH1_2.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.ChannelRange = ChannelRange.V10
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.Offset = 0
        End If
        If CH1_3.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.ChannelRange = ChannelRange.V10
            FindEmulatorBySN(Sn).cfg.Config.Channel(0).OutputConfiguration.Offset = 30000
        End If
        If CH2_0.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.Offset = 0
        End If
        If CH2_1.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.Offset = 30000
        End If
        If CH2_2.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.ChannelRange = ChannelRange.V10
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.Offset = 0
        End If
        If CH2_3.Checked Then
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.ChannelRange = ChannelRange.V10
            FindEmulatorBySN(Sn).cfg.Config.Channel(1).OutputConfiguration.Offset = 30000
        End If

        ' The values above live only in cfg until these calls send them. The timer resends them on
        ' every tick, even when no box changed.
        FindEmulatorBySN(Sn).Update_Globals()
        FindEmulatorBySN(Sn).Update_Generals(1)
        FindEmulatorBySN(Sn).Update_Generals(0)

    End Sub

    Private Sub Calibration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Sn As String
        Dim i As Integer
        Call GetSNandCHFromAddressString(CGV.GetCurrentCh(0), Sn, i)


        ' Only the Channel(i) lines depend on i. The global, correlation and MCA settings,
        ' Update_All and the timer setup all run once on each of the two passes.
        For i = 0 To 1
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.PreamplifierMode = PreamplifierMode.ContinuosReset
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).EnergyConfiguration.Energy = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).NoiseConfiguration.FlikerNoise.Amplitude = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).NoiseConfiguration.RandomNoise.Amplitude = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).NoiseConfiguration.RandomWalk.Amplitude = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).NoiseConfiguration.ShotNoise.Amplitude = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).NoiseConfiguration.WhiteNoise.Amplitude = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).NoiseConfiguration.Interference.Enable = False
            ' With energy and every noise amplitude set to zero, this pulser setup leaves range
            ' and offset as the settings the timer changes.
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).ChannelMode = ChannelMode.Pulser

            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.ChannelRange = ChannelRange.V2
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.FilterAA = False
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.FilterOut = False
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.Gain = 1
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.Offset = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).OutputConfiguration.Invert = False

            FindEmulatorBySN(Sn).cfg.Config.Channel(i).Enable = True
            FindEmulatorBySN(Sn).cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = DinModes.Disabled
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = DinModes.Disabled
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = DoutModes.Disabled
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = DoutModes.Disabled
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DoutPin(0).PulseLen = 1
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DoutPin(1).PulseLen = 1
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DoutPin(0).Delay = 100
            FindEmulatorBySN(Sn).cfg.Config.GlobalConfiguration.DoutPin(1).Delay = 100
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.Decimator = 0
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.EnableMixA = False
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.EnableMixB = False
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.Gain = 1
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.InputDynamic = 0
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.InputImpedance = 0
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.Invert = False
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.MonitorCfg.TriggerSelect = 0
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.MonitorCfg.TriggerVal = 400
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.MonitorCfg.Length = 1
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.MonitorCfg.Delay = 200
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Id = 0
            FindEmulatorBySN(Sn).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Id = 1

            '----------------------------------------------------------------------------------------------
            'Reset conversions
            '----------------------------------------------------------------------------------------------

            FindEmulatorBySN(Sn).cfg.Config.Channel(i).Conversions.HS_ChannelCompensationGain = 1
            ' Compensation goes back to gain 1 and offset 0, so readings taken afterwards are not
            ' shaped by an earlier calibration.
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).Conversions.HS_ChannelCompensationOffset = 0
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).Conversions.HV_ChannelCompensationGain = 1
            FindEmulatorBySN(Sn).cfg.Config.Channel(i).Conversions.HV_ChannelCompensationOffset = 0

            FindEmulatorBySN(Sn).Update_All()

            ' The timer starts only after the full configuration has been sent once.
            Timer1.Enabled = True
            Timer1.Interval = 250

        Next i


    End Sub

    Private Sub Calibration_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Stops the ticks so no more updates reach the emulator once the form is closing.
        Timer1.Enabled = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim k As Double
        Dim ks0, ks1, kh0, kh1 As Double
        Dim offhs0, offhs1, offhv0, offhv1 As Double
        Dim AdjusthsCoeff0, AdjusthsCoeff3, AdjusthvCoeff0, AdjusthvCoeff3 As Double

        ' All eight boxes must be numeric before any CDbl runs. Otherwise nothing is computed or
        ' written.
        For Each t As String In New String() {CH1v_0.Text, CH1v_1.Text, CH1v_2.Text, CH1v_3.Text, CH2v_0.Text, CH2v_1.Text, CH2v_2.Text, CH2v_3.Text}
            If Not IsNumeric(t) Then
                MsgBox("Every reading must be a number.")
                Exit Sub
            End If
        Next

        'Calculates the rapport and offset between reads and Theoric values
        'HS
        k = ((CDbl(CH1v_1.Text) - CDbl(CH1v_0.Text)) / 30000)
        ' k is the reading change per offset step across the 30000-step swing at range V2 on
        ' channel 1. Readings of -10 and 1490 give k = 1500 / 30000 = 0.05, so ks0 = 0.00005.
        ks0 = k / 1000

        ' Offset steps that would bring the output to 0 mV. With the numbers above this is -10 /
        ' 0.05 = -200. Equal readings make k zero, so the results become infinite or NaN.
        offhs0 = (CDbl(CH1v_0.Text) / k) * -1

        'HV
        k = ((CDbl(CH1v_3.Text) - CDbl(CH1v_2.Text)) / 30000)
        ' Same as above, using the second pair of channel 1 readings, which the timer produces
        ' with range V10.
        ks1 = k / 1000

        ' Offset for channel 1 at V10, taken from its zero-offset reading.
        offhs1 = (CDbl(CH1v_2.Text) / k) * -1

        'HS
        k = ((CDbl(CH2v_1.Text) - CDbl(CH2v_0.Text)) / 30000)
        ' Channel 2 at V2. The result goes into kh0 even though the label above says HS.
        kh0 = k / 1000

        offhv0 = (CDbl(CH2v_0.Text) / k) * -1

        'HV
        k = ((CDbl(CH2v_3.Text) - CDbl(CH2v_2.Text)) / 30000)
        ' Channel 2 at V10.
        kh1 = k / 1000

        offhv1 = (CDbl(CH2v_2.Text) / k) * -1

        ' Each ratio compares channel 2's slope with channel 1's slope at the same range. For
        ' example, kh0 = 0.00004 and ks0 = 0.00005 give 0.8.
        AdjusthsCoeff0 = kh0 / ks0
        AdjusthvCoeff0 = kh1 / ks1

        Dim HSCoef0, HVCoef0 As Double

        ' The steeper channel gets a coefficient below 1 and the other gets 1. A ratio of 0.8
        ' gives HSCoef0 = 0.8 and HVCoef0 = 1. A ratio of 1.25 gives HSCoef0 = 1 and HVCoef0 =
        ' 0.8.
        If AdjusthsCoeff0 < 1 Then
            HSCoef0 = AdjusthsCoeff0
            HVCoef0 = 1
        Else
            HSCoef0 = 1
            HVCoef0 = 1 / AdjusthsCoeff0
        End If

        ' Same split for the V10 pair, stored in AdjusthsCoeff3 and AdjusthvCoeff3.
        If AdjusthvCoeff0 < 1 Then
            AdjusthsCoeff3 = AdjusthvCoeff0
            AdjusthvCoeff3 = 1
        Else
            AdjusthsCoeff3 = 1
            AdjusthvCoeff3 = 1 / AdjusthvCoeff0
        End If

        'Write the Values

        Dim Sn As String
        Dim i As Integer
        ' Looks up the serial number again here because this handler does not share state with
        ' Calibration_Load. i is filled but not used.
        Call GetSNandCHFromAddressString(CGV.GetCurrentCh(0), Sn, i)

        ' Scaling each slope by its coefficient brings both channels of a range to the lower
        ' slope. For example, 0.00005 × 0.8 = 0.00004, which matches kh0. The offsets are written
        ' unscaled.
        ks0 = ks0 * HSCoef0
        ks1 = ks1 * AdjusthsCoeff3
        kh0 = kh0 * HVCoef0
        kh1 = kh1 * AdjusthvCoeff3

        ' Entries 0 to 3 are channel 1 at V2, channel 1 at V10, channel 2 at V2 and channel 2 at
        ' V10. Each entry takes a coefficient, an offset in steps and a scaled slope.
        FindEmulatorBySN(Sn).WriteCalibration(HSCoef0, offhs0, ks0, 0)
        FindEmulatorBySN(Sn).WriteCalibration(AdjusthsCoeff3, offhs1, ks1, 1)
        FindEmulatorBySN(Sn).WriteCalibration(HVCoef0, offhv0, kh0, 2)
        FindEmulatorBySN(Sn).WriteCalibration(AdjusthvCoeff3, offhv1, kh1, 3)

    End Sub

    Private Sub CH1v_0_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles CH1v_0.EditValueChanged

    End Sub
End Class
