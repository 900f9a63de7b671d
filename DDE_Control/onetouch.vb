''' <summary>
''' The main settings of one channel in one place: enable, fixed energy and rate. Each is sent
''' through the path its own panel uses (Update_Generals, Update_Energy, Update_Time).
''' </summary>
Public Class onetouch
    ''' <summary>
    ''' Stays True until the end of New, so loading the stored values does not write them back or
    ''' send them to the device.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String

    Public Sub New(addr As String)
        ' Address is set before InitializeComponent, because every handler parses SN and CH from it.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        LoadCtrlParams()
        PreventUpdate = False
    End Sub

    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ToggleSwitch1.IsOn = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.Energy
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Rate
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        If PreventUpdate = True Then Exit Sub
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable = ToggleSwitch1.IsOn
        FindEmulatorBySN(SN).Update_Generals(CH)
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit1.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_ENERGY, CalcEdit1.Value)
        If PreventUpdate = True Then Exit Sub
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.Energy = CalcEdit1.Value
        FindEmulatorBySN(SN).Update_Energy(CH)
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_RATE, CalcEdit2.Value)
        If PreventUpdate = True Then Exit Sub
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Rate = CalcEdit2.Value
        FindEmulatorBySN(SN).Update_Time(CH)
    End Sub
End Class
