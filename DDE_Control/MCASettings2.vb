''' <summary>
''' Edits the MCA channel settings of one emulator: the address given to the constructor is split
''' into a serial number and a channel, and the serial number is used to look up the emulator whose
''' configuration is read and written. The constructor fills the three choice lists, copies the
''' current configuration into the editors with LoadCtrlParams, and only then clears PreventUpdate,
''' so later edits are pushed back. From then on every editor change goes through UpdateCtrlParams,
''' which writes the whole set of filter and run-control values and calls Update_ADC_in. The gain
''' and the energy range each have two controls, which the handlers keep in step.
''' </summary>
Public Class MCASettings2

    Private BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so that value-changed events raised while the constructor fills the lists and
    ''' loads the configuration do not write half-loaded values back into the emulator.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String
    Public Sub New(addr As String)

        ' Questa chiamata è richiesta dalla finestra di progettazione.
        Address = addr
        InitializeComponent()
        ComboBoxEdit1.Properties.Items.Add("1")
        ComboBoxEdit1.Properties.Items.Add("2")
        ComboBoxEdit1.Properties.Items.Add("4")
        ComboBoxEdit1.Properties.Items.Add("8")
        ComboBoxEdit1.Properties.Items.Add("16")
        ComboBoxEdit1.SelectedIndex = 0

        ComboBoxEdit2.Properties.Items.Add("16")
        ComboBoxEdit2.Properties.Items.Add("64")
        ComboBoxEdit2.Properties.Items.Add("256")
        ComboBoxEdit2.Properties.Items.Add("1024")
        ComboBoxEdit2.Properties.Items.Add("4096")
        ComboBoxEdit2.SelectedIndex = 0

        ComboBoxEdit3.Properties.Items.Add("Free Running")
        ComboBoxEdit3.Properties.Items.Add("Run to time")
        ComboBoxEdit3.Properties.Items.Add("Run to counts")
        ComboBoxEdit3.SelectedIndex = 0
        ' Must follow the list fills, because it sets SelectedIndex on each list, and must precede
        ' clearing PreventUpdate.
        LoadCtrlParams()
        PreventUpdate = False
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Copies every editor into the configuration, not just the one that changed, so one call
    ''' always leaves the emulator matching the whole form.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If (Not PreventUpdate) Then
            Dim sn As String
            Dim ch As Integer
            GetSNandCHFromAddressString(Address, sn, ch)

            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.BaselineHold = CalcEdit7.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.ExpTau = CalcEdit1.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.PeakHoldoff = CalcEdit5.Value
            ' The list position is stored, not the shown number: choosing "8" stores 3, and "1024"
            ' in ComboBoxEdit2 stores 3 as well.
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.PeakingMean = ComboBoxEdit1.SelectedIndex
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapBaselineMean = ComboBoxEdit2.SelectedIndex
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapFlatTop = CalcEdit8.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapFlatTopDelay = CalcEdit3.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapGain = CalcEdit4.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapRiseTime = CalcEdit2.Value

            FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.ELimit = ComboBoxEdit3.SelectedIndex
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.ELimitVal = CalcEdit6.Value
            ' The energy window comes from the range track bar's lower and upper ends, not from
            ' CalcEdit10 and CalcEdit9 directly.
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.Emin = RangeTrackBarControl1.Value.Minimum
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.Emax = RangeTrackBarControl1.Value.Maximum
            ' Runs only after all fields are assigned, so it sees the complete new set.
            FindEmulatorBySN(sn).Update_ADC_in()
        End If
    End Sub

    Private Sub LoadCtrlParams()
        Dim sn As String
        Dim ch As Integer
        GetSNandCHFromAddressString(Address, sn, ch)
        CalcEdit7.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.BaselineHold
        CalcEdit1.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.ExpTau
        CalcEdit5.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.PeakHoldoff
        ' The stored value is used as a list position, so it has to lie within the items added in
        ' the constructor (0 to 4).
        ComboBoxEdit1.SelectedIndex = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.PeakingMean
        ComboBoxEdit2.SelectedIndex = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapBaselineMean
        CalcEdit8.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapFlatTop
        CalcEdit3.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapFlatTopDelay
        CalcEdit4.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapGain
        CalcEdit2.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Filter.TrapRiseTime

        ComboBoxEdit3.SelectedIndex = FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.ELimit
        CalcEdit6.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.ELimitVal
        RangeTrackBarControl1.Value = New DevExpress.XtraEditors.Repository.TrackBarRange(FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.Emin, FindEmulatorBySN(sn).cfg.Config.MCAChannel.RunControl.Emax)
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        ' The track bar holds ten times the gain: a gain of 1.5 puts the bar at 15.
        TrackBarControl1.Value = Convert.ToInt32(CalcEdit4.Value * 10)
        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        ' Divides back by ten with floating division, so bar position 15 gives a gain of 1.5. The
        ' CalcEdit4 handler then writes the gain to the configuration.
        CalcEdit4.Value = TrackBarControl1.Value / 10
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit8.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit5.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit7.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ComboBoxEdit3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit3.SelectedIndexChanged
        UpdateCtrlParams()
        ' The label shows the unit of the target value for the chosen mode: none for free running,
        ' ms for run to time, counts for run to counts.
        If (ComboBoxEdit3.SelectedIndex = 0) Then
            LayoutControlItem13.Text = "Target Value"
        End If
        If (ComboBoxEdit3.SelectedIndex = 1) Then
            LayoutControlItem13.Text = "Target Value (ms)"
        End If
        If (ComboBoxEdit3.SelectedIndex = 2) Then
            LayoutControlItem13.Text = "Target Value (cnt)"
        End If

    End Sub


    Private Sub RangeTrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles RangeTrackBarControl1.EditValueChanged
        Dim range As DevExpress.XtraEditors.Repository.TrackBarRange = RangeTrackBarControl1.Value
        ' Restores the earlier value instead of forcing False, so suppression stays on when this
        ' runs during construction from LoadCtrlParams.
        Dim prevPreventUpdate As Boolean = PreventUpdate
        PreventUpdate = True
        ' Mirrors the range into the two numeric editors. Their handlers only rebuild the range
        ' and never call UpdateCtrlParams, so the configuration is written once, by the call after
        ' PreventUpdate is restored.
        CalcEdit9.Value = range.Maximum
        CalcEdit10.Value = range.Minimum
        PreventUpdate = prevPreventUpdate
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit10_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit10.EditValueChanged
        ' Builds the range from both editors, with CalcEdit10 as the lower end and CalcEdit9 as
        ' the upper, so 100 and 900 give 100 to 900. Fractional values are rounded by
        ' Convert.ToInt32.
        RangeTrackBarControl1.Value = New DevExpress.XtraEditors.Repository.TrackBarRange(Convert.ToInt32(CalcEdit10.Value), Convert.ToInt32(CalcEdit9.Value))
    End Sub

    Private Sub CalcEdit9_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit9.EditValueChanged
        RangeTrackBarControl1.Value = New DevExpress.XtraEditors.Repository.TrackBarRange(Convert.ToInt32(CalcEdit10.Value), Convert.ToInt32(CalcEdit9.Value))
    End Sub

    Private Sub CalcEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit6.EditValueChanged
        UpdateCtrlParams()

    End Sub

End Class
