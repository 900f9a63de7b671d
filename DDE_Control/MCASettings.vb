''' <summary>
''' Trigger of the analog input's MCA (bare SN address). Each edit is written into
''' MCAChannel.Trigger and then sent with Update_ADC_in, as MCASettings2 does for the filter.
''' </summary>
Public Class MCASettings
    ''' <summary>
    ''' Stays True until the end of New, so loading the stored values does not write them back or
    ''' send them to the device.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String

    Public Sub New(addr As String)
        ' Address is set before InitializeComponent, because every handler parses SN from it.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        LoadCtrlParams()
        PreventUpdate = False
    End Sub

    Private Sub LoadCtrlParams()
        Dim sn As String
        Dim ch As Integer
        GetSNandCHFromAddressString(Address, sn, ch)
        CalcEdit1.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Trigger.TriggerLevel
        CalcEdit2.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Trigger.TriggerRiseTime
        CalcEdit3.Value = FindEmulatorBySN(sn).cfg.Config.MCAChannel.Trigger.TriggerHoldoff
    End Sub

    Private Sub UpdateCtrlParams()
        If (Not PreventUpdate) Then
            Dim sn As String
            Dim ch As Integer
            GetSNandCHFromAddressString(Address, sn, ch)
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Trigger.TriggerLevel = CalcEdit1.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Trigger.TriggerRiseTime = CalcEdit2.Value
            FindEmulatorBySN(sn).cfg.Config.MCAChannel.Trigger.TriggerHoldoff = CalcEdit3.Value
            FindEmulatorBySN(sn).Update_ADC_in()
        End If
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        UpdateCtrlParams()
    End Sub
End Class
