''' <summary>
''' Shows one emulator's MCA channel mixing settings and writes them back: the two mix enables,
''' gain, offset, inversion, input range and input impedance. The constructor fills the choice lists
''' and copies the stored configuration into the controls while PreventUpdate blocks write-back. It
''' then clears the flag and writes everything back once. Each control event ends in
''' UpdateCtrlParams, which finds the emulator from Address, stores every value and calls
''' Update_ADC_in. Gain and offset each pair an editor with a track bar, and BARDisabled keeps the
''' bar's own event from echoing back into the editor.
''' </summary>
Public Class ADCmix
    ''' <summary>
    ''' Raised only while code moves a track bar, so that bar's handler returns without touching its
    ''' editor.
    ''' </summary>
    Private BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so events raised while LoadCtrlParams fills the controls cannot store partly
    ''' loaded values.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String

    Public Sub New(addr As String)
        Me.Address = addr

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        idin.Items.Add("10V")
        idin.Items.Add("5V")
        idin.Items.Add("2.5V")
        idin.Items.Add("1.25V")
        iimp.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "10 Kohm"))
        iimp.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "50 ohm"))
        iimp.EditValue = 1

        LoadCtrlParams()
        PreventUpdate = False
        ' One full write after loading, which also calls Update_ADC_in.
        UpdateCtrlParams()

    End Sub

    Private Sub UpdateCtrlParams()
        If PreventUpdate Then Exit Sub

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Me.Address, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.MCAChannel.EnableMixA = ToggleSwitch1.IsOn
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.EnableMixB = ToggleSwitch5.IsOn
        ' All fields are rewritten on every call, so changing one control stores the whole block.
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.Gain = CDbl(CalcEdit1.Value)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.Offset = CInt(CalcEdit2.Value)
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.Invert = ToggleSwitch2.IsOn
        ' Stores the list position, 0 for 10V through 3 for 1.25V, not the text.
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic = idin.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputImpedance = iimp.SelectedIndex
        FindEmulatorBySN(SN).Update_ADC_in()
    End Sub

    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Me.Address, SN, CH)

        ToggleSwitch1.IsOn = FindEmulatorBySN(SN).cfg.Config.MCAChannel.EnableMixA
        ToggleSwitch5.IsOn = FindEmulatorBySN(SN).cfg.Config.MCAChannel.EnableMixB
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.MCAChannel.Gain
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.MCAChannel.Offset
        ToggleSwitch2.IsOn = FindEmulatorBySN(SN).cfg.Config.MCAChannel.Invert
        idin.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputDynamic
        iimp.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.MCAChannel.InputImpedance
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        BARDisabled = True
        ' Maps gain from the range 0 to 16 onto the bar's minimum to maximum.
        TrackBarControl1.Value = CInt(LSBToTrackBar(CDbl(CalcEdit1.Value), 0, 16, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum))
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        If BARDisabled Then Exit Sub
        CalcEdit1.Value = TrackBarToLSB(TrackBarControl1.Value, 0, 16, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Me.Address, SN, CH)

        ' CalcEdit3 holds the offset in volts; channel 0's conversion turns it into LSB, rounded
        ' to a whole count, and setting CalcEdit2 runs its handler for the rest.
        CalcEdit2.Value = System.Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(0).Conversions.VToLSB(CDbl(CalcEdit3.Value)), 0)
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Me.Address, SN, CH)

        ' Shows the offset in volts, rounded to 4 decimals, using channel 0's conversion.
        CalcEdit3.Value = System.Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(0).Conversions.LSBToV(CInt(CalcEdit2.Value)), 4)

        BARDisabled = True
        ' Offset range is -16384 to 16384 LSB, mapped onto the bar's minimum to maximum.
        TrackBarControl2.Value = CInt(LSBToTrackBar(CDbl(CalcEdit2.Value), -16384, 16384, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum))
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl2_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl2.EditValueChanged
        If BARDisabled Then Exit Sub
        ' Setting CalcEdit2 raises its handler, which also stores the values, so this call stores
        ' them again.
        CalcEdit2.Value = TrackBarToLSB(TrackBarControl2.Value, -16384, 16384, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
        UpdateCtrlParams()
    End Sub

    Private Sub idin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles idin.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch5_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch5.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch2_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch2.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub iimp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles iimp.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub
End Class
