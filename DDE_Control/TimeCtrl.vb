''' <summary>
''' Time base panel of one channel ("time"), or of the correlated channel ("time_cor"). Each edit is
''' written into the channel's TimeConfiguration and then sent with Update_Time.
''' </summary>
Public Class TimeCtrl
    ''' <summary>
    ''' Stays True until the end of New, so filling the lists and loading the stored values does not
    ''' write them back or send them to the device.
    ''' </summary>
    Private PreventUpdate As Boolean = True
    Public Address As String

    Public Sub New(addr As String)
        ' Address is set before InitializeComponent, because every handler parses SN and CH from it.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        ' The stored TimeMode is the list index (Costant, Poisson, Sequence), so the order must not
        ' change. The sequence mode is listed only where the model supports time sequences; without
        ' it the sequence file box and its buttons are disabled too.
        time_mode.Items.Add("Fixed Rate")
        time_mode.Items.Add("Poisson")
        If FindEmulatorBySN(SN).CB_VerifySupported(RalreRel.Capabilities.FEAT_SEQUENCE_TIME) Then
            time_mode.Items.Add("Time Sequence")
        Else
            TextEdit1.Enabled = False
            SimpleButton1.Enabled = False
            SimpleButton2.Enabled = False
        End If
        time_mode.SelectedIndex = 0

        ' Same rule for the stored DeadtimeMode (Disabled, Paralizable, NonParalizable).
        deadtime_mode.Items.Add("Disabled")
        deadtime_mode.Items.Add("Paralyzable")
        deadtime_mode.Items.Add("Non Paralyzable")
        deadtime_mode.SelectedIndex = 0

        LoadCtrlParams()
        PreventUpdate = False
    End Sub

    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        ' Setting the controls fires their handlers, which clamp but do not write back while
        ' PreventUpdate is True.
        time_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.TimeMode
        CalcEdit1.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Rate
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.PileupLimit
        deadtime_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.DeadtimeMode
        CalcEdit3.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Deatime
        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.LoadedSequence.isValid Then
            TextEdit1.Text = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.TimeSequenceFile.FriendlyName
        End If
    End Sub

    ''' <summary>
    ''' Writes every field, not only the one that changed, then sends the time base.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then Exit Sub
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.TimeMode = time_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Rate = CalcEdit1.Value
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.PileupLimit = CalcEdit2.Value
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.DeadtimeMode = deadtime_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Deatime = CalcEdit3.Value
        FindEmulatorBySN(SN).Update_Time(CH)
    End Sub

    Private Sub time_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles time_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub deadtime_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles deadtime_mode.SelectedIndexChanged
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit1.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_RATE, CalcEdit1.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_PILEUPMAX, CalcEdit2.Value)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit3.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_DEADTIME, CalcEdit3.Value)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Loads a time sequence through SequenceImporter, as the energy panel does for energies. On
    ''' OK the sequence and its file are stored and the time base is sent.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Dim editor As New SequenceImporter
        ' A cancelled file choice gives Abort: nothing is stored then.
        Try
            If editor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.LoadedSequence = editor.Seq
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.TimeSequenceFile = editor.SeqFile
                TextEdit1.Text = FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.TimeSequenceFile.FriendlyName
                FindEmulatorBySN(SN).Update_Time(CH)
            End If
        Catch ex As Exception
            MsgBox("Sequence could not be loaded: " & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            editor.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a non-modal viewer on the stored time sequence, only when it is valid.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.LoadedSequence.isValid Then
            Dim editor As New SequenceImporter(FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.LoadedSequence)
            editor.Show()
        End If
    End Sub
End Class
