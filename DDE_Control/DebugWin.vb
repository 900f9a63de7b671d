''' <summary>
''' Drives the run-control settings of one connected emulator, picked by serial number, and shows
''' each channel's live status. Every handler looks the emulator up again from the text of listEmu
''' and quietly does nothing when FindEmulatorBySN returns Nothing. Settings are written into
''' e1.cfg.Config.Channel(n).Debug for channel 0, channel 1 or both, chosen by ccCH1, ccCH2 and
''' ccBOTH, and then sent with an UpdateDebug_* call. UpdateParams is the shared step for mode,
''' count and time, called after Start, Pause and Forward and on every change to those controls.
''' Timer1 only reads the stored status back into the labels.
''' </summary>
Public Class DebugWin

    Private Sub DebugWin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing first keeps a second load from listing each serial number twice.
        listEmu.Items.Clear()

        'Display the detected/connected emulators
        For Each e1 As EmulatorController In Emulator
            listEmu.Items.Add(e1.cfg.Config.SerialNumber)
        Next

        'Set the default
        If listEmu.Items.Count <> 0 Then
            ' Falls back to the first entry, then the loop moves the selection to the entry equal
            ' to CGV.GetCurrentEmulator(). If nothing matches, index 0 stays; if several match,
            ' the last one wins.
            listEmu.SelectedIndex = 0
            For i As Integer = 0 To listEmu.Items.Count - 1
                If listEmu.Items(i) = CGV.GetCurrentEmulator() Then
                    listEmu.SelectedIndex = i
                End If
            Next
        End If

        'Run modes
        rmode.Items.Add("Free Running")     '0
        rmode.Items.Add("Run Time Limit")   '1
        rmode.Items.Add("Real Time Limit")  '2
        rmode.Items.Add("Total Count Limit")    '3
        rmode.Items.Add("Real Count Limit") '4
        rmode.Items.Add("Stop")     '5
        ' Changing SelectedIndex here raises rmode_SelectedIndexChanged, so loading the form
        ' already pushes mode 0 to the selected emulator for whichever channel boxes are ticked.
        rmode.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Channels are only set to run and restarted when cTBG is checked, but UpdateParams runs
    ''' either way, so the mode, count and time are still sent when cTBG is off.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Start button
        Dim e1 As EmulatorController

        'Check if there is an emulator connected
        e1 = FindEmulatorBySN(listEmu.Text)
        If IsNothing(e1) Then
            Return  'No emulator selected
        End If

        'Set emulator parameters from UI
        If cTBG.Checked Then
            ' With ccBOTH ticked, both channel blocks run no matter what ccCH1 and ccCH2 say.
            If ccBOTH.Checked Or ccCH1.Checked Then
                e1.cfg.Config.Channel(0).Debug.RunPause = True
                e1.UpdateDebug_Restart(0)
            End If

            If ccBOTH.Checked Or ccCH2.Checked Then
                e1.cfg.Config.Channel(1).Debug.RunPause = True
                e1.UpdateDebug_Restart(1)
            End If
        End If
        Call UpdateParams()
    End Sub

    ''' <summary>
    ''' For each selected channel, this copies the three run-control inputs into the config and then
    ''' calls RunControlModo before RunControlEnable. It does not look at cTBG.
    ''' </summary>
    Public Sub UpdateParams()
        Dim e1 As EmulatorController

        'Check if there is an emulator connected
        e1 = FindEmulatorBySN(listEmu.Text)
        If IsNothing(e1) Then
            Return  'No emulator selected
        End If

        'Set emulator parameters from UI
        If ccBOTH.Checked Or ccCH1.Checked Then
            e1.cfg.Config.Channel(0).Debug.TargetMode = rmode.SelectedIndex
            e1.cfg.Config.Channel(0).Debug.TargetCount = multistepC.Value
            ' The "/" operator gives a Double, so a control value of 2500 is stored as 2.5 and 7
            ' as 0.007.
            e1.cfg.Config.Channel(0).Debug.TargetTime = targetTime.Value / (1000)
            e1.UpdateDebug_RunControlModo(0)
            e1.UpdateDebug_RunControlEnable(0)
        End If

        If ccBOTH.Checked Or ccCH2.Checked Then
            e1.cfg.Config.Channel(1).Debug.TargetMode = rmode.SelectedIndex
            e1.cfg.Config.Channel(1).Debug.TargetCount = multistepC.Value
            e1.cfg.Config.Channel(1).Debug.TargetTime = targetTime.Value / (1000)
            e1.UpdateDebug_RunControlModo(1)
            e1.UpdateDebug_RunControlEnable(1)
        End If
    End Sub

    ''' <summary>
    ''' Only reads values already held in e1.cfg. No emulator call is made here, so the labels show
    ''' whatever was last stored there.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim e1 As EmulatorController

        'Check if there is an emulator connected
        e1 = FindEmulatorBySN(listEmu.Text)
        If IsNothing(e1) Then
            Return  'No emulator selected
        End If

        'Display current meter conditions 
        ch1_M1.Text = e1.cfg.Config.Channel(0).Debug.Status.cnt_event
        ch1_M2.Text = e1.cfg.Config.Channel(0).Debug.Status.measured_rate
        ' Times are rounded to 8 decimal places before " s" is added, so 0.123456789 shows as
        ' "0.12345679 s".
        ch1_M3.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.run_time, 8) & " s"
        ch1_M4.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.real_time, 8) & " s"
        ch1_M5.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.sat_time, 8) & " s"
        ch1_M6.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.busy_time, 8) & " s"
        ' Math.Round with no digit count rounds to the nearest whole number and sends halves to
        ' the even neighbour, so 2.5 shows as 2 and 3.5 as 4.
        ch1_M7.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.lost_event)
        ch1_M8.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.sat_event)
        ch1_M9.Text = Math.Round(e1.cfg.Config.Channel(0).Debug.Status.real_event)

        'Set saturation state
        If e1.cfg.Config.Channel(0).Debug.Status.sat_flag <> 0 Then
            ch1_M8.BackColor = Color.Red
        Else
            ch1_M8.BackColor = Color.Green
        End If

        'Set busy state
        If e1.cfg.Config.Channel(0).Debug.Status.busy_flag <> 0 Then
            ch1_M7.BackColor = Color.Red
        Else
            ch1_M7.BackColor = Color.Green
        End If

        'Display current meter conditions
        ch2_M1.Text = e1.cfg.Config.Channel(1).Debug.Status.cnt_event
        ch2_M2.Text = e1.cfg.Config.Channel(1).Debug.Status.measured_rate
        ch2_M3.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.run_time, 8) & " s"
        ch2_M4.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.real_time, 8) & " s"
        ch2_M5.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.sat_time, 8) & " s"
        ch2_M6.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.busy_time, 8) & " s"
        ch2_M7.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.lost_event)
        ch2_M8.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.sat_event)
        ch2_M9.Text = Math.Round(e1.cfg.Config.Channel(1).Debug.Status.real_event)

        'Set saturation state
        If e1.cfg.Config.Channel(1).Debug.Status.sat_flag <> 0 Then
            ch2_M8.BackColor = Color.Red
        Else
            ch2_M8.BackColor = Color.Green
        End If

        'Set busy state
        If e1.cfg.Config.Channel(1).Debug.Status.busy_flag <> 0 Then
            ch2_M7.BackColor = Color.Red
        Else
            ch2_M7.BackColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Unlike Start, this clears RunPause with no UpdateDebug_Restart call, so the only emulator
    ''' calls that follow are the ones inside UpdateParams.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Pause button
        Dim e1 As EmulatorController

        'Check if there is an emulator connected
        e1 = FindEmulatorBySN(listEmu.Text)
        If IsNothing(e1) Then
            Return  'No emulator selected
        End If

        'Set emulator parameters from UI
        If cTBG.Checked Then
            If ccBOTH.Checked Or ccCH1.Checked Then
                e1.cfg.Config.Channel(0).Debug.RunPause = False
            End If

            If ccBOTH.Checked Or ccCH2.Checked Then
                e1.cfg.Config.Channel(1).Debug.RunPause = False
            End If
        End If
        Call UpdateParams()
    End Sub

    ''' <summary>
    ''' Also fires when Load sets the default index.
    ''' </summary>
    Private Sub rmode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rmode.SelectedIndexChanged
        Call UpdateParams()
    End Sub

    ''' <summary>
    ''' Each change to the count is sent at once, with no separate apply step.
    ''' </summary>
    Private Sub multistepC_ValueChanged(sender As Object, e As EventArgs) Handles multistepC.ValueChanged
        Call UpdateParams()
    End Sub

    Private Sub targetTime_ValueChanged(sender As Object, e As EventArgs) Handles targetTime.ValueChanged
        Call UpdateParams()
    End Sub

    ''' <summary>
    ''' Only resets statistics and skips UpdateParams. Nothing happens unless cTBG is checked.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Reset stat button
        Dim e1 As EmulatorController

        'Check if there is an emulator connected
        e1 = FindEmulatorBySN(listEmu.Text)
        If IsNothing(e1) Then
            Return  'No emulator selected
        End If

        'Set emulator parameters from UI
        If cTBG.Checked Then
            If ccBOTH.Checked Or ccCH1.Checked Then
                e1.UpdateDebug_ResetStat(0)
            End If

            If ccBOTH.Checked Or ccCH2.Checked Then
                e1.UpdateDebug_ResetStat(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same as Start, but resets each selected channel's statistics before restarting it.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'Forward button
        Dim e1 As EmulatorController

        'Check if there is an emulator connected
        e1 = FindEmulatorBySN(listEmu.Text)
        If IsNothing(e1) Then
            Return  'No emulator selected
        End If

        'Set emulator parameters from UI
        If cTBG.Checked Then
            If ccBOTH.Checked Or ccCH1.Checked Then
                e1.cfg.Config.Channel(0).Debug.RunPause = True
                e1.UpdateDebug_ResetStat(0)
                e1.UpdateDebug_Restart(0)
            End If

            If ccBOTH.Checked Or ccCH2.Checked Then
                e1.cfg.Config.Channel(1).Debug.RunPause = True
                e1.UpdateDebug_ResetStat(1)
                e1.UpdateDebug_Restart(1)
            End If
        End If
        Call UpdateParams()
    End Sub

End Class
