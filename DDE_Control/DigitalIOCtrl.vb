''' <summary>
''' Digital inputs and outputs of one instrument (bare SN address). Each edit is written into
''' GlobalConfiguration.DinPin/DoutPin and then sent with Update_Globals.
''' </summary>
Public Class DigitalIOCtrl
    ''' <summary>
    ''' Stays True until the end of New, so filling the lists and loading the stored values does not
    ''' write them back or send them to the device.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String

    Public Sub New(addr As String)
        ' Address is set before InitializeComponent, because every handler parses SN from it.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        ' The stored mode is the list index, so the lists follow the enum order exactly.
        For Each modename As String In [Enum].GetNames(GetType(DinModes))
            din1_mode.Items.Add(modename)
            din2_mode.Items.Add(modename)
        Next
        For Each modename As String In [Enum].GetNames(GetType(DoutModes))
            dout1_mode.Items.Add(modename)
            dout2_mode.Items.Add(modename)
        Next
        din1_mode.SelectedIndex = 0
        din2_mode.SelectedIndex = 0
        dout1_mode.SelectedIndex = 0
        dout2_mode.SelectedIndex = 0

        LoadCtrlParams()
        PreventUpdate = False
    End Sub

    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        din1_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode
        din2_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode
        dout1_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).PulseLen
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).Delay
        dout2_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode
        CalcEdit3.Value = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).PulseLen
        CalcEdit4.Value = FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).Delay
    End Sub

    ''' <summary>
    ''' Writes both inputs and both outputs, not only the one that changed, then sends them.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then Exit Sub
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(0).DinMode = din1_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DinPin(1).DinMode = din2_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).DoutMode = dout1_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).PulseLen = CalcEdit1.Value
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(0).Delay = CalcEdit2.Value
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).DoutMode = dout2_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).PulseLen = CalcEdit3.Value
        FindEmulatorBySN(SN).cfg.Config.GlobalConfiguration.DoutPin(1).Delay = CalcEdit4.Value
        FindEmulatorBySN(SN).Update_Globals()
    End Sub

    Private Sub din1_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles din1_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub din2_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles din2_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub dout1_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dout1_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub dout2_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dout2_mode.SelectedIndexChanged
        UpdateCtrlParams()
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

    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        UpdateCtrlParams()
    End Sub
End Class
