''' <summary>
''' A control that edits two calibration points, each an LSB value paired with a keV value, for one
''' channel of the emulator found by the serial number parsed from Address. The constructor loads
''' both points from that channel's config. Editing an LSB field clamps it and mirrors it into a
''' voltage field, and editing a voltage field converts it back to LSB. Nothing reaches the config
''' until SimpleButton7 is clicked.
''' </summary>
Public Class EnergyCalCtrl


    Dim BARDisabled As Boolean = False
    ''' <summary>
    ''' Stays True until the constructor has finished loading, so UpdateCtrlParams writes nothing
    ''' during setup.
    ''' </summary>
    Dim PreventUpdate As Boolean = True
    Public Address As String

    Sub New(addr As String)
        ' Must be set before LoadCtrlParams, because that method parses the serial number and
        ' channel from it.
        Address = addr
        InitializeComponent()
        LoadCtrlParams()
        PreventUpdate = False
    End Sub
    Private Sub LoadCtrlParams()

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)


        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point1.LSB
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point1.KeV
        CalcEdit4.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point2.LSB
        CalcEdit6.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point2.KeV
    End Sub

    Private Sub UpdateCtrlParams()
        If PreventUpdate Then Return

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Both validity flags are set on every save, whatever values were entered.
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.LSB_KeV_isValid = True
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.isValid = True
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point1.LSB = CalcEdit1.Value
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point1.KeV = CalcEdit2.Value
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point2.LSB = CalcEdit4.Value
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.Points.Point2.KeV = CalcEdit6.Value

    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Clamps to the emulator's energy-parameter range, then shows the matching voltage rounded
        ' to four decimals in CalcEdit3.
        CalcEdit1.Value = FindEmulatorBySN(SN).CB_ClampToRange(Capabilities.PARAM_ENERGY, CalcEdit1.Value)
        CalcEdit3.Value = Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.LSBToV(CalcEdit1.Value), 4)
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged

    End Sub

    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Same clamp-and-mirror as CalcEdit1, for point 2 into CalcEdit5.
        CalcEdit4.Value = FindEmulatorBySN(SN).CB_ClampToRange(Capabilities.PARAM_ENERGY, CalcEdit4.Value)
        CalcEdit5.Value = Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.LSBToV(CalcEdit4.Value), 4)
    End Sub

    Private Sub CalcEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit6.EditValueChanged

    End Sub

    ''' <summary>
    ''' The only path in this control that writes the edited points back to the channel config.
    ''' </summary>
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        UpdateCtrlParams()
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Sets CalcEdit1 rather than storing anything, so CalcEdit1's handler then clamps the LSB
        ' and rewrites CalcEdit3 from the clamped value.
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.VToLSB(CalcEdit3.Value)
    End Sub

    Private Sub CalcEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit5.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        ' Point 2 counterpart: CalcEdit4's handler clamps the result and refreshes CalcEdit5.
        CalcEdit4.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.VToLSB(CalcEdit5.Value)
    End Sub
End Class
