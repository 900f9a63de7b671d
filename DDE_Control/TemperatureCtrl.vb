''' <summary>
''' Edits the climate mode and temperature set point of the emulator found by the serial number in
''' Address. Values are read from that emulator's configuration at construction. They are written
''' back, followed by Update_Clima, whenever the combo box, the numeric editor or the track bar
''' changes. The editor and the bar mirror each other, and two flags stop feedback loops and early
''' writes.
''' </summary>
Public Class TemperatureCtrl
    Public Sub New(addr As String)

        ' Aggiungere qui il codice di costruzione.
        Address = addr
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        climatic_mode.Items.Add("Disabled")
        climatic_mode.Items.Add("User Defined (dew point limited)")
        climatic_mode.Items.Add("User Defined (dew point ignored)")
        ' Selecting index 0 raises SelectedIndexChanged, but PreventUpdate is still True, so
        ' nothing is written yet.
        climatic_mode.SelectedIndex = 0

        ' Loading raises the change handlers, and PreventUpdate stays True until loading finishes.
        LoadCtrlParams()

        ' Aggiungere qualsiasi inizializzazione dopo la chiamata a InitializeComponent().
        PreventUpdate = False
    End Sub
    Private Sub LoadCtrlParams()
        Dim sn As String
        Dim CH As Integer

        GetSNandCHFromAddressString(Address, sn, CH)
        climatic_mode.SelectedIndex = FindEmulatorBySN(sn).cfg.Config.CorrelationConfiguration.TemperatureControl.ClimateMode
        CalcEdit1.Value = FindEmulatorBySN(sn).cfg.Config.CorrelationConfiguration.TemperatureControl.SetPoint
    End Sub

    Private Sub UpdateCtrlParams()
        Dim sn As String
        Dim CH As Integer
        ' Stops the load path from writing back the values it just read.
        If PreventUpdate = False Then
            GetSNandCHFromAddressString(Address, sn, CH)
            FindEmulatorBySN(sn).cfg.Config.CorrelationConfiguration.TemperatureControl.ClimateMode = climatic_mode.SelectedIndex
            FindEmulatorBySN(sn).cfg.Config.CorrelationConfiguration.TemperatureControl.SetPoint = CalcEdit1.Value
            FindEmulatorBySN(sn).Update_Clima()

        End If
    End Sub
    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub


    Private Sub climatic_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles climatic_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TemperatureCtrl_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        Dim sn As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, sn, CH)


        ' The value is clamped to the emulator's temperature range before the bar is moved.
        sender.Value = FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_TEMPERATURE_RAGE, sender.Value)

        ' Keeps the track bar handler from converting the bar back into CalcEdit1 while the bar is
        ' being set to match.
        BARDisabled = True
        TrackBarControl1.Value = LSBToTrackBar(CalcEdit1.Value, 15, 60, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        BARDisabled = False

        UpdateCtrlParams()
    End Sub

    Private BARDisabled As Boolean = False
    Private PreventUpdate As Boolean = True
    Public Address As String

    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        If BARDisabled = False Then
            ' Setting CalcEdit1.Value raises its own handler, which clamps the value and realigns
            ' the bar.
            CalcEdit1.Value = TrackBarToLSB(TrackBarControl1.Value, 15, 60, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
            UpdateCtrlParams()
        End If
    End Sub


End Class
