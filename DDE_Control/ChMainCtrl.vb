''' <summary>
''' A per-channel settings panel that mirrors one emulator channel's configuration and writes user
''' edits back to it. The Address string is parsed into a serial number and channel index on every
''' access, and the emulator is looked up again each time. Load fills the choice lists according to
''' what the emulator supports, then copies the stored config into the controls while PreventUpdate
''' is True, so the change events this triggers do not write defaults back. After Load, nearly every
''' control event ends in UpdateCtrlParams, which copies all controls into the channel config and
''' calls Update_Generals. The gain and offset edit boxes are kept in step with their track bars,
''' and the offset box also with a volts box; BARDisabled stops these mirrored updates from feeding
''' back into each other.
''' </summary>
Public Class ChMainCtrl
    ''' <summary>
    ''' Set while code moves a track bar or refreshes the volts box, so their change handlers do not
    ''' write a coarse or rounded value back over the exact value in the edit box.
    ''' </summary>
    Dim BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so that change events raised while Load builds and fills the controls do nothing
    ''' in UpdateCtrlParams; Load clears it as its last step.
    ''' </summary>
    Dim PreventUpdate As Boolean = True
    ''' <summary>
    ''' Parsed by GetSNandCHFromAddressString into the emulator serial number and the channel index.
    ''' </summary>
    Public Address As String

    Public Sub New(ByVal addr As String)
        ' Assigned before InitializeComponent, so Address is already set by the time any control
        ' event that reads it can run.
        Me.Address = addr
        InitializeComponent()
    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub ChMainCtrl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SN As String 'Emulator serial number
        Dim CH As Integer 'Channel number, 0..n
        GetSNandCHFromAddressString(Address, SN, CH)
        ch_mode.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Emulator"))
        ' Index 1 is labelled AWG when that feature is supported, otherwise WG when that one is.
        ' If neither is supported, Emulator is the only mode choice.
        If (FindEmulatorBySN(SN).CB_VerifySupported(Capabilities.FEAT_AWG) = True) Then
            ch_mode.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "AWG"))
        ElseIf (FindEmulatorBySN(SN).CB_VerifySupported(Capabilities.FEAT_WG) = True) Then
            ch_mode.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "WG"))
        End If
        ch_mode.EditValue = 0
        ch_range.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "FAST"))
        ch_range.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "HDR"))
        ch_range.EditValue = 0
        ch_pre.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Continuos"))
        If (FindEmulatorBySN(SN).CB_VerifySupported(Capabilities.FEAT_PULSED_RESET) = True) Then
            ch_pre.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Pulsed"))
        End If
        ch_pre.EditValue = 0

        ' Item order maps index to bit count: index 0 is 14 bits and index 6 is 8 bits.
        ' UpdateCtrlParams stores the index, not the bit count, so a stored SpectrumResolution of
        ' 2 means 12 bits.
        quant_bits.Items.Add("14 bits")
        quant_bits.Items.Add("13 bits")
        quant_bits.Items.Add("12 bits")
        quant_bits.Items.Add("11 bits")
        quant_bits.Items.Add("10 bits")
        quant_bits.Items.Add("9 bits")
        quant_bits.Items.Add("8 bits")
        quant_bits.SelectedIndex = 0

        quant_mode.Items.Add("First bin in the window")
        quant_mode.Items.Add("Max in the window")
        quant_mode.Items.Add("Slice (first part of the spectrum)")
        quant_mode.SelectedIndex = 0

        load_imp.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Hi-Z"))
        load_imp.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "50R"))
        load_imp.EditValue = 0
        ' Overwrites the defaults chosen above with the stored config. It must run after the lists
        ' are filled, because it selects items by index.
        LoadCtrlParams()
        ' Placed after LoadCtrlParams so the forced Off wins over a stored FilterAA of True.
        ' PreventUpdate is still True here, so the config keeps its stored value until the next
        ' UpdateCtrlParams writes the switch state.
        If (FindEmulatorBySN(SN).CB_VerifySupported(Capabilities.FEAT_HW_ANTIALIASFILTER) = False) Then
            ToggleSwitch2.Enabled = False
            ToggleSwitch2.IsOn = False
        End If
        PreventUpdate = False

    End Sub

    Private Sub ToggleSwitch1_Toggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSwitch1.Toggled
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Copies every control into the channel config in one pass, whichever control changed, then
    ''' calls Update_Generals for this channel. Combo and radio settings are stored as their
    ''' SelectedIndex.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If (PreventUpdate = False) Then

            Dim SN As String 'Emulator serial number
            Dim CH As Integer 'Channel number, 0..n
            GetSNandCHFromAddressString(Address, SN, CH)

            FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable = ToggleSwitch1.IsOn
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).ChannelMode = ch_mode.SelectedIndex
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.ChannelRange = ch_range.SelectedIndex
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterAA = ToggleSwitch2.IsOn
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterOut = ToggleSwitch3.IsOn
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.PreamplifierMode = ch_pre.SelectedIndex
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.Gain = CalcEdit1.Value
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.Offset = CalcEdit2.Value
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.Invert = ToggleSwitch4.IsOn
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.SpectrumResolution = quant_bits.SelectedIndex
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.SpectrumQuantization = quant_mode.SelectedIndex
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Impedance = load_imp.SelectedIndex

            FindEmulatorBySN(SN).Update_Generals(CH)

        End If
    End Sub
    Private Sub LoadCtrlParams()
        Dim SN As String 'Emulator serial number
        Dim CH As Integer 'Channel number, 0..n
        GetSNandCHFromAddressString(Address, SN, CH)

        ' ch_mode is loaded first because its change handler switches ToggleSwitch1 off and can
        ' force and lock ch_range. The Enable and ChannelRange loads that follow then restore the
        ' stored values.
        ch_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).ChannelMode
        ToggleSwitch1.IsOn = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable
        ch_range.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.ChannelRange
        ToggleSwitch2.IsOn = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterAA
        ToggleSwitch3.IsOn = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.FilterOut
        ch_pre.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.PreamplifierMode
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.Gain
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.Offset
        ToggleSwitch4.IsOn = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.Invert
        quant_bits.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.SpectrumResolution
        quant_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).OutputConfiguration.SpectrumQuantization
        load_imp.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Impedance

    End Sub

    Private Sub CalcEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit2.EditValueChanged
        Dim SN As String 'Emulator serial number
        Dim CH As Integer 'Channel number, 0..n
        GetSNandCHFromAddressString(Address, SN, CH)

        ' Clamps the offset to the emulator's PARAM_GLOBAL_OFFSET range before it is shown,
        ' mirrored or saved.
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(Capabilities.PARAM_GLOBAL_OFFSET, CalcEdit2.Value)
        ' Suppresses the CalcEdit3 and TrackBarControl2 handlers while they are refreshed. Without
        ' this, the 4-decimal volts value or the coarse bar position would be converted back and
        ' would overwrite the exact LSB offset.
        BARDisabled = True
        CalcEdit3.Value = Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.LSBToV(CalcEdit2.Value), 4)
        ' The offset is mapped onto the bar over a span of -16384 to 16384 LSB.
        ' TrackBarControl2_EditValueChanged uses the same span to map back.
        TrackBarControl2.Value = LSBToTrackBar(CalcEdit2.Value, -16384, 16384, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcEdit3.EditValueChanged
        Dim SN As String 'Emulator serial number
        Dim CH As Integer 'Channel number, 0..n
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Only a user edit of the volts box converts back. Setting CalcEdit2 here runs its own
        ' handler, which clamps the value, refreshes the volts box and bar, and saves.
        If (BARDisabled = False) Then
            CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.VToLSB(CalcEdit3.Value)
        End If
    End Sub

    ''' <summary>
    ''' Saves again when focus leaves the offset box.
    ''' </summary>
    Private Sub CalcEdit2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcEdit2.Validated
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcEdit1.Validated
        UpdateCtrlParams()
    End Sub

    Private Sub ch_mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ch_mode.SelectedIndexChanged
        ' Any change of mode switches the channel output off. Setting this switch fires its
        ' Toggled handler, so UpdateCtrlParams also runs from there.
        ToggleSwitch1.IsOn = 0
        ' Mode index 1 (AWG or WG) forces range index 1 (HDR) and locks the range choice. The
        ' other mode leaves the range unchanged and unlocks it.
        If (ch_mode.SelectedIndex = 1) Then
            ch_range.SelectedIndex = 1
            ch_range.Enabled = 0
        Else
            ch_range.Enabled = 1
        End If
        UpdateCtrlParams()
    End Sub

    Private Sub ch_range_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ch_range.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch2_Toggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSwitch2.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch3_Toggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSwitch3.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ch_pre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ch_pre.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit1.EditValueChanged
        ' Set before the clamp so that the bar change made below is not read back as a user move.
        BARDisabled = True
        Dim SN As String 'Emulator serial number
        Dim CH As Integer 'Channel number, 0..n
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Clamps the gain to the emulator's PARAM_GLOBAL_GAIN range. Gain has no volts box, only
        ' the track bar.
        CalcEdit1.Value = FindEmulatorBySN(SN).CB_ClampToRange(Capabilities.PARAM_GLOBAL_GAIN, CalcEdit1.Value)
        ' The gain bar covers 0 to 5. TrackBarControl1_EditValueChanged maps back over the same
        ' span.
        TrackBarControl1.Value = LSBToTrackBar(CalcEdit1.Value, 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch4_Toggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSwitch4.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub quant_bits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles quant_bits.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub quant_mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles quant_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl1.EditValueChanged
        ' Runs only for user moves of the bar. Writing CalcEdit1 fires its handler, which clamps
        ' the gain and repositions the bar under BARDisabled, so the result is the clamped value.
        If (BARDisabled = False) Then
            CalcEdit1.Value = TrackBarToLSB(TrackBarControl1.Value, 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
            UpdateCtrlParams()
        End If
    End Sub

    Private Sub TrackBarControl2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl2.EditValueChanged
        If (BARDisabled = False) Then
            ' The bar position is converted over -16384 to 16384. The offset handler then clamps
            ' it and updates the volts box.
            CalcEdit2.Value = TrackBarToLSB(TrackBarControl2.Value, -16384, 16384, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
            UpdateCtrlParams()
        End If
    End Sub

    ''' <summary>
    ''' Saves on leaving the volts box. A volts edit has already reached CalcEdit2 through
    ''' CalcEdit3_EditValueChanged.
    ''' </summary>
    Private Sub CalcEdit3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcEdit3.Validated
        UpdateCtrlParams()
    End Sub

    Private Sub load_imp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles load_imp.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub
End Class
