''' <summary>
''' A user control that edits one channel's random-generator settings on an emulator: a global
''' enable plus an enable flag and seed text for the RNGEnergy, RNGTime, RNGMultishape, RNGNoise and
''' RNGFliker generators. Address names the emulator and channel, and each method parses it again
''' and looks the emulator up by serial rather than caching the configuration. The constructor
''' copies stored values into the controls and then clears PreventUpdate. After that, every toggle,
''' seed edit or randomize button goes through UpdateCtrlParams, which writes the whole set back and
''' calls Update_Random for that channel.
''' </summary>
Public Class RandomCtrl

    Dim BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so change events raised while the constructor fills the controls return early
    ''' instead of writing half-loaded values back to the configuration; it stays True until the
    ''' constructor ends.
    ''' </summary>
    Dim PreventUpdate As Boolean = True

    ' declare address string
    Public Address As String

    Public Sub New(addr As String)

        ' Assigned before LoadCtrlParams runs, because that method and the reduced-channel check
        ' both parse Address.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        LoadCtrlParams()


        Dim SON As String
        Dim Channel As Integer

        GetSNandCHFromAddressString(Address, SON, Channel)

        Dim ReducedChannel As Boolean = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).ReducedChannel

        ' On a reduced channel, the seeds for the multishape, noise and flicker generators
        ' (TextEdit3 to TextEdit5) are locked along with three panels. LoadCtrlParams has already
        ' run, so the disabled boxes still show the stored seeds.
        If ReducedChannel Then
            TableLayoutPanel7.Enabled = False
            TableLayoutPanel6.Enabled = False
            TableLayoutPanel3.Enabled = False
            TextEdit3.Enabled = False
            TextEdit4.Enabled = False
            TextEdit5.Enabled = False
        End If

        ' From here on, user changes are written through to the configuration.
        PreventUpdate = False
    End Sub

    ''' <summary>
    ''' Only reads configuration into the controls and never writes back, so it relies on
    ''' PreventUpdate still being True while it sets the switches and text boxes.
    ''' </summary>
    Private Sub LoadCtrlParams()

        Dim SON As String
        Dim Channel As Integer = 0

        GetSNandCHFromAddressString(Address, SON, Channel)

        ToggleSwitch1.IsOn = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.GlobalRNGEnable

        ToggleSwitch2.IsOn = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGEnergy.Enable
        TextEdit1.Text = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGEnergy.Seed

        ToggleSwitch3.IsOn = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGTime.Enable
        TextEdit2.Text = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGTime.Seed


        ToggleSwitch4.IsOn = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGMultishape.Enable
        TextEdit3.Text = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGMultishape.Seed

        ToggleSwitch5.IsOn = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGNoise.Enable
        TextEdit4.Text = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGNoise.Seed

        ToggleSwitch6.IsOn = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGFliker.Enable
        TextEdit5.Text = FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGFliker.Seed

    End Sub

    ''' <summary>
    ''' Writes every field, not just the one that changed, so any single event leaves the stored
    ''' configuration matching the whole form.
    ''' </summary>
    Private Sub UpdateCtrlParams()

        Dim SON As String
        Dim Channel As Integer

        ' Guards against events fired during construction.
        If PreventUpdate Then Exit Sub

        GetSNandCHFromAddressString(Address, SON, Channel)

        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.GlobalRNGEnable = ToggleSwitch1.IsOn

        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGEnergy.Enable = ToggleSwitch2.IsOn
        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGEnergy.Seed = TextEdit1.Text

        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGTime.Enable = ToggleSwitch3.IsOn
        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGTime.Seed = TextEdit2.Text

        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGMultishape.Enable = ToggleSwitch4.IsOn
        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGMultishape.Seed = TextEdit3.Text

        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGNoise.Enable = ToggleSwitch5.IsOn
        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGNoise.Seed = TextEdit4.Text

        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGFliker.Enable = ToggleSwitch6.IsOn
        FindEmulatorBySN(SON).cfg.Config.Channel(Channel).RandomGeneratorConfiguration.RNGFliker.Seed = TextEdit5.Text

        ' Called after all eleven fields are assigned, so Update_Random sees the channel's
        ' complete new settings in one step.
        FindEmulatorBySN(SON).Update_Random(Channel)

    End Sub

    ''' <summary>
    ''' All text and toggle handlers share one path: any change triggers a full write-back through
    ''' UpdateCtrlParams.
    ''' </summary>
    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch2_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch2.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TextEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit3.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TextEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit4.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub TextEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit5.EditValueChanged
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch3_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch3.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch5_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch5.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch4_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch4.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch6_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch6.Toggled
        UpdateCtrlParams()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' The seed is shown as uppercase hexadecimal without leading zeros, so 255 becomes "FF"
        ' and 4096 becomes "1000".
        Dim Val As ULong = LongRandom()
        TextEdit1.Text = Val.ToString("X")
        UpdateCtrlParams()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Dim Val As ULong = LongRandom()
        TextEdit2.Text = Val.ToString("X")
        UpdateCtrlParams()
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim Val As ULong = LongRandom()
        TextEdit3.Text = Val.ToString("X")
        UpdateCtrlParams()
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim Val As ULong = LongRandom()
        TextEdit4.Text = Val.ToString("X")
        UpdateCtrlParams()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Dim Val As ULong = LongRandom()
        TextEdit5.Text = Val.ToString("X")
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Regenerates all five seeds with a separate LongRandom call for each, then writes the whole
    ''' set back once after all five text boxes are filled.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim Val As ULong

        Val = LongRandom()
        TextEdit1.Text = Val.ToString("X")

        Val = LongRandom()
        TextEdit2.Text = Val.ToString("X")

        Val = LongRandom()
        TextEdit3.Text = Val.ToString("X")

        Val = LongRandom()
        TextEdit4.Text = Val.ToString("X")

        Val = LongRandom()
        TextEdit5.Text = Val.ToString("X")

        UpdateCtrlParams()

    End Sub
End Class
