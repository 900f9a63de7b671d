''' <summary>
''' Lets the user view and edit the monitor-trace settings of the emulator whose serial number is
''' parsed from Address. The constructor fills the dropdowns and then calls LoadCtrlParams, which
''' copies the stored MonitorCfg values into the controls and finally clears PreventUpdate. After
''' that, every handled control change runs UpdateCtrlParams. It writes every control back into the
''' same MonitorCfg and calls Update_ADC_in on that emulator. PreventUpdate is the shared guard that
''' keeps the change events raised during setup and loading from writing half-filled values back.
''' </summary>
Public Class MCApreview
    Private BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so that every SelectedIndex or Value assignment made while building and loading
    ''' the form is ignored by UpdateCtrlParams. Only LoadCtrlParams sets it to False.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String
    ''' <summary>
    ''' Address must be set before LoadCtrlParams runs, because that method resolves the emulator
    ''' from it.
    ''' </summary>
    Public Sub New(ByVal addr As String)

        ' This call is required by the designer.
        Address = addr
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ComboBoxEdit1.Properties.Items.Add("Input Signal")
        ComboBoxEdit1.Properties.Items.Add("Trigger")
        ComboBoxEdit1.Properties.Items.Add("Trigger CR-RC")
        ComboBoxEdit1.Properties.Items.Add("Trapezoidal")
        ComboBoxEdit1.Properties.Items.Add("Trapezoidal - baseline")
        ComboBoxEdit1.Properties.Items.Add("Baseline")
        ComboBoxEdit1.Properties.Items.Add("Energy")
        ' Item positions matter because SelectedIndex is stored directly as the trace Id, so
        ' reordering or inserting items changes which Id is written.
        ComboBoxEdit1.SelectedIndex = 0


        ComboBoxEdit2.Properties.Items.Add("Input Signal")
        ComboBoxEdit2.Properties.Items.Add("Trigger")
        ComboBoxEdit2.Properties.Items.Add("Trigger CR-RC")
        ComboBoxEdit2.Properties.Items.Add("Trapezoidal")
        ComboBoxEdit2.Properties.Items.Add("Trapezoidal - baseline")
        ComboBoxEdit2.Properties.Items.Add("Baseline")
        ComboBoxEdit2.Properties.Items.Add("Energy")
        ComboBoxEdit2.SelectedIndex = 0

        ComboBoxEdit3.Properties.Items.Add("Trigger")
        ComboBoxEdit3.Properties.Items.Add("Peaking")
        ComboBoxEdit3.Properties.Items.Add("Saturation Inhibit")
        ComboBoxEdit3.Properties.Items.Add("Baseline Inhibit")
        ComboBoxEdit3.Properties.Items.Add("Pileup Inhibit")
        ComboBoxEdit3.SelectedIndex = 0

        ComboBoxEdit4.Properties.Items.Add("Trigger")
        ComboBoxEdit4.Properties.Items.Add("Peaking")
        ComboBoxEdit4.Properties.Items.Add("Saturation Inhibit")
        ComboBoxEdit4.Properties.Items.Add("Baseline Inhibit")
        ComboBoxEdit4.Properties.Items.Add("Pileup Inhibit")
        ComboBoxEdit4.SelectedIndex = 0

        ComboBoxEdit5.Properties.Items.Add("Self Trigger")
        ComboBoxEdit5.Properties.Items.Add("Main Trigger")
        ComboBoxEdit5.Properties.Items.Add("Free Running")
        ' This default is overwritten by LoadCtrlParams with the stored TriggerSelect.
        ComboBoxEdit5.SelectedIndex = 1


        LoadCtrlParams()

    End Sub
    ''' <summary>
    ''' Rewrites all monitor fields from the current controls on any single change, rather than only
    ''' the field that changed.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If Not PreventUpdate Then
            Dim SN As String
            Dim ch As Integer
            ' Only SN is used here, and each field write looks the emulator up again by that
            ' serial number.
            Globals.GetSNandCHFromAddressString(Address, SN, ch)
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Id = ComboBoxEdit1.SelectedIndex
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Id = ComboBoxEdit2.SelectedIndex
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(2).Id = ComboBoxEdit3.SelectedIndex
            ' The slider is scaled by 81 and LoadCtrlParams divides by 81, so the two round-trip.
            ' For example, slider 3 stores gain 243, and 243 reloads as 3.
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(2).Gain = ZoomTrackBarControl1.Value * 81
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(3).Id = ComboBoxEdit4.SelectedIndex
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(3).Gain = ZoomTrackBarControl2.Value * 81
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.TriggerVal = TrackBarControl1.Value
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.TriggerSelect = ComboBoxEdit5.SelectedIndex
            ' Slider position maps inversely to Delay. For example, slider 200 gives 1024 - 100 =
            ' 924, and LoadCtrlParams turns 924 back into (1024 - 924) * 2 = 200.
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Delay = 1024 - (TrackBarControl2.Value / 2)
            Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Length = TrackBarControl3.Value
            ' Trace 0 gain depends on the chosen signal, with 100 for "Trigger CR-RC" and 1
            ' otherwise. If SelectedIndex is -1 no case matches and the previous gain is kept.
            Select Case ComboBoxEdit1.SelectedIndex
                Case 0 'input
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 1
                Case 1 'trig
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 1
                Case 2 'trig crrc
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 100
                Case 3 'trap
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 1
                Case 4 'trap - bl
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 1
                Case 5 'baseline
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 1

                Case 6 'energy
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain = 1
            End Select
            ' Same scheme for trace 1, except that "Trigger CR-RC" uses 16 instead of 100.
            Select Case ComboBoxEdit2.SelectedIndex
                Case 0 'input
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 1
                Case 1 'trig
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 1
                Case 2 'trig crrc
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 16
                Case 3 'trap
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 1
                Case 4 'trap - bl
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 1
                Case 5 'baseline
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 1
                Case 6 'energy
                    Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain = 1
            End Select
            ' Called only after every field is written, so the emulator applies one complete
            ' configuration.
            Globals.FindEmulatorBySN(SN).Update_ADC_in()

        End If
    End Sub
    ''' <summary>
    ''' Runs while PreventUpdate is still True, so each assignment below raises a change event that
    ''' UpdateCtrlParams ignores.
    ''' </summary>
    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, SN, ch)
        ComboBoxEdit1.SelectedIndex = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(0).Id
        ComboBoxEdit2.SelectedIndex = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(1).Id
        ComboBoxEdit3.SelectedIndex = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(2).Id
        ComboBoxEdit4.SelectedIndex = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(3).Id
        ' Dividing by 81 reverses the scaling applied in UpdateCtrlParams. A stored gain that is
        ' not a multiple of 81 is converted to the slider's value type on assignment.
        ZoomTrackBarControl1.Value = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(2).Gain / 81
        ZoomTrackBarControl2.Value = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Trace(3).Gain / 81
        TrackBarControl1.Value = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.TriggerVal
        ComboBoxEdit5.SelectedIndex = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.TriggerSelect
        ' Inverse of the Delay formula in UpdateCtrlParams, recovering the slider position from
        ' the stored delay.
        TrackBarControl2.Value = (-(Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Delay) + 1024) * 2
        TrackBarControl3.Value = Globals.FindEmulatorBySN(SN).cfg.Config.MCAChannel.MonitorCfg.Length
        ' Cleared last so that user edits start writing back only once every control holds the
        ' loaded values.
        PreventUpdate = False
    End Sub
    Private Sub SearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Each handled change event below simply calls UpdateCtrlParams. Adding a control therefore
    ''' needs both a handler here and the matching field writes there and in LoadCtrlParams.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit3.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit4.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ZoomTrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles ZoomTrackBarControl1.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ZoomTrackBarControl2_EditValueChanged(sender As Object, e As EventArgs) Handles ZoomTrackBarControl2.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit5.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl2_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl2.EditValueChanged
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' TrackBarControl3 maps one-to-one to Length, with no scaling in either direction.
    ''' </summary>
    Private Sub TrackBarControl3_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl3.EditValueChanged
        UpdateCtrlParams()
    End Sub
End Class
