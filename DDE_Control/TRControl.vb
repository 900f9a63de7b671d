''' <summary>
''' Edits one channel's preamplifier mode and transient-reset settings (offset, rise time, maximum
''' limit, scale) for the emulator whose serial number and channel are parsed from Address. The
''' constructor fills the choice lists, and LoadCtrlParams then copies the stored channel
''' configuration into the editors. Every later edit ends in UpdateCtrlParams, which writes all
''' values back and calls Update_Generals and Update_Shape for that channel. Numeric editors are
''' paired with track bars, and the offset and limit editors also with a volts editor; their
''' handlers clamp values to the emulator's range and convert between scales to keep each pair in
''' step. PreventUpdate and BARDisabled stop loading and these programmatic syncs from echoing back
''' as edits.
''' </summary>
Public Class TRControl
    ''' <summary>
    ''' While True, track-bar change events return at once, so a track bar moved by a numeric
    ''' editor's handler does not write a value back into that editor.
    ''' </summary>
    Private BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so that the editor events raised by LoadCtrlParams in the constructor do not
    ''' push half-loaded values into the configuration.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    ''' <summary>
    ''' Parsed on each use into a serial number and channel index through
    ''' GetSNandCHFromAddressString.
    ''' </summary>
    Public Address As String
    Public Sub New(ByVal addr As String)
        Address = addr
        ' This call is required by the designer.
        InitializeComponent()
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ch_pre.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Continuos"))
        ' The second radio item is added only when the emulator reports pulsed-reset support, so
        ' index 1 exists only on such hardware.
        If (FindEmulatorBySN(sn).CB_VerifySupported(RalreRel.Capabilities.FEAT_PULSED_RESET)) Then
            ch_pre.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Pulsed"))
        End If
        ch_pre.EditValue = 0
        ' Only the list index is stored, not the text: choosing "32" stores scale = 3.
        scale.Items.Add("4")
        scale.Items.Add("8")
        scale.Items.Add("16")
        scale.Items.Add("32")
        scale.Items.Add("64")
        scale.Items.Add("128")
        ' Runs while PreventUpdate is still True, so the handlers fired by loading sync the paired
        ' editors but skip the write-back.
        Call LoadCtrlParams()
        PreventUpdate = False
    End Sub
    Private Sub UpdateCtrlParams()
        If PreventUpdate Then
            Exit Sub
        End If
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' All five fields are written on every call, whichever editor changed, so each editor must
        ' already hold a valid value.
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).OutputConfiguration.PreamplifierMode = CType(ch_pre.SelectedIndex, PreamplifierMode)
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.offset = CInt(CalcEdit2.Value)
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.riseTime = CDbl(CalcEdit1.Value)
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.limitMAx = CUInt(CalcEdit5.Value)
        ' The stored value is the list position, so the list order above must stay fixed.
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.scale = CUInt(scale.SelectedIndex)
        ' Pushes the edited configuration for this channel only.
        FindEmulatorBySN(sn).Update_Generals(ch)
        FindEmulatorBySN(sn).Update_Shape(ch)
    End Sub
    Private Sub LoadCtrlParams()
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' Converts the stored mode to a radio index, so it relies on the mode values matching the
        ' item order set in the constructor.
        ch_pre.SelectedIndex = CInt(FindEmulatorBySN(sn).cfg.Config.Channel(ch).OutputConfiguration.PreamplifierMode)
        CalcEdit2.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.offset
        CalcEdit1.Value = CDec(FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.riseTime)
        CalcEdit5.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.limitMAx
        scale.SelectedIndex = CInt(FindEmulatorBySN(sn).cfg.Config.Channel(ch).TransientResetConfig.scale)
    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub TrackBarControl1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl1.EditValueChanged
        ' Set by CalcEdit1's handler while it moves the track bar itself.
        If (BARDisabled) Then Exit Sub
        ' Maps the track bar position onto the 0 to 5 rise-time range; setting CalcEdit1 then runs
        ' its handler, which clamps the value and repositions the bar with the flag set.
        CalcEdit1.Value = CDec(TrackBarToLSB(TrackBarControl1.Value, 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum))
        Call UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit1.EditValueChanged
        BARDisabled = True
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' Clamps to the emulator's allowed rise-time range before the value is mirrored to the
        ' track bar and saved.
        CalcEdit1.Value = CDec(FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_RISE_TIME_DRC, CDbl(CalcEdit1.Value)))
        TrackBarControl1.Value = CInt(LSBToTrackBar(CDbl(CalcEdit1.Value), 0, 5, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum))
        BARDisabled = False
        Call UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit3.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' Converts volts to LSB rounded to a whole number; setting CalcEdit2 runs its handler,
        ' which clamps and saves the value.
        CalcEdit2.Value = CDec(Math.Round(FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.VToLSB(CDbl(CalcEdit3.Value)), 0))
    End Sub

    Private Sub CalcEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit2.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' Clamping comes first, so the volts display and the track bar show the value that is
        ' actually stored.
        CalcEdit2.Value = CDec(FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_GLOBAL_OFFSET, CDbl(CalcEdit2.Value)))
        ' Rounded to 4 decimals for display; writing CalcEdit3 raises its handler, which converts
        ' the value back to LSB.
        CalcEdit3.Value = CDec(Math.Round(FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.LSBToV(CInt(CalcEdit2.Value)), 4))
        BARDisabled = True
        ' Offset uses a signed scale from -16384 to 16384, so the middle of the bar stands for
        ' zero.
        TrackBarControl2.Value = CInt(LSBToTrackBar(CDbl(CalcEdit2.Value), -16384, 16384, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum))
        BARDisabled = False
        Call UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl2.EditValueChanged
        If (BARDisabled) Then Exit Sub
        CalcEdit2.Value = CDec(TrackBarToLSB(TrackBarControl2.Value, -16384, 16384, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum))
        Call UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit4_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit4.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' Same volts-to-LSB path as CalcEdit3, feeding the limit editor.
        CalcEdit5.Value = CDec(Math.Round(FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.VToLSB(CDbl(CalcEdit4.Value)), 0))
    End Sub

    Private Sub TableLayoutPanel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel3.Paint

    End Sub

    Private Sub CalcEdit5_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcEdit5.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)
        ' Clamped to the pulsed-reset maximum-limit range before it is mirrored and saved.
        CalcEdit5.Value = CDec(FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_PULSED_RESET_MAX_LIMIT, CDbl(CalcEdit5.Value)))
        CalcEdit4.Value = CDec(Math.Round(FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.LSBToV(CInt(CalcEdit5.Value)), 4))
        BARDisabled = True
        ' The limit is unsigned, so the bar covers 0 to 16384; this matches the CUInt conversion
        ' applied when it is saved.
        TrackBarControl3.Value = CInt(LSBToTrackBar(CDbl(CalcEdit5.Value), 0, 16384, TrackBarControl3.Properties.Minimum, TrackBarControl3.Properties.Maximum))
        BARDisabled = False
        Call UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarControl3.EditValueChanged
        If (BARDisabled) Then Exit Sub
        CalcEdit5.Value = CDec(TrackBarToLSB(TrackBarControl3.Value, 0, 16384, TrackBarControl3.Properties.Minimum, TrackBarControl3.Properties.Maximum))
        Call UpdateCtrlParams()
    End Sub
    ''' <summary>
    ''' A mode change only needs saving, because the mode has no paired editor.
    ''' </summary>
    Private Sub ch_pre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ch_pre.SelectedIndexChanged
        Call UpdateCtrlParams()
    End Sub

    Private Sub scale_SelectedIndexChanged(sender As Object, e As EventArgs) Handles scale.SelectedIndexChanged
        Call UpdateCtrlParams()
    End Sub
End Class
