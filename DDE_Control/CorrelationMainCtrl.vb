''' <summary>
''' Correlation between the channels of one instrument (bare SN address): the mode, the delay
''' between the channels and its sweep. Each edit is written into CorrelationConfiguration and then
''' sent with Update_Correlation.
''' </summary>
Public Class CorrelationMainCtrl
    ''' <summary>
    ''' Stays True until the end of New, so filling the list and loading the stored values does not
    ''' write them back or send them to the device.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String

    Public Sub New(addr As String)
        ' Address is set before InitializeComponent, because every handler parses SN from it.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        ' The stored CorrelationMode is the list index (Disabled, Same, Timebase, ExtraChannel), so
        ' the order must not change.
        correlation_mode.Items.Add("Disabled")
        correlation_mode.Items.Add("Same")
        correlation_mode.Items.Add("Timebase")
        correlation_mode.Items.Add("Extra Channel")
        correlation_mode.SelectedIndex = 0

        LoadCtrlParams()

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Without the fine delay line only the coarse delay is offered.
        If FindEmulatorBySN(SN).CB_VerifySupported(RalreRel.Capabilities.FEAT_DELAY_FINE) = False Then
            CalcEdit2.Enabled = False
        End If

        PreventUpdate = False
    End Sub

    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        correlation_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayCoarse
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayFine
        ToggleSwitch1.IsOn = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Enable
        CalcEdit3.Value = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Limits.min
        CalcEdit4.Value = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Limits.max
        CalcEdit5.Value = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Speed
        CalcEdit6.Value = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Steps
        LabelControl5.Text = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayUs.ToString()
    End Sub

    ''' <summary>
    ''' Writes every field, not only the one that changed, then sends the correlation settings. The
    ''' delay in microseconds is the coarse steps times LargeStep plus the fine steps times FineStep.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then Exit Sub
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.CorrelationMode = correlation_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayCoarse = CalcEdit1.Value
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayFine = CalcEdit2.Value
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayUs = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayCoarse * FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.LargeStep +
            FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayFine * FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.FineStep
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Enable = ToggleSwitch1.IsOn
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Limits.min = CalcEdit3.Value
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Limits.max = CalcEdit4.Value
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Speed = CalcEdit5.Value
        FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.Sweep.Steps = CalcEdit6.Value
        LabelControl5.Text = FindEmulatorBySN(SN).cfg.Config.CorrelationConfiguration.DelayUs.ToString()
        FindEmulatorBySN(SN).Update_Correlation()
    End Sub

    Private Sub correlation_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles correlation_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' The delay and the sweep limits are counted in coarse steps, so all three take the coarse
    ''' range.
    ''' </summary>
    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged, CalcEdit3.EditValueChanged, CalcEdit4.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        sender.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_DELAY_COARSE, sender.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_DELAY_FINE, CalcEdit2.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit5.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit5.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_DELAY_SPEED, CalcEdit5.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit6.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit6.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_DELAY_STEP, CalcEdit6.Value)
        UpdateCtrlParams()
    End Sub
End Class
