''' <summary>
''' Drives the rate of one channel from a file of rates, one step per value: each step writes the
''' channel's TimeConfiguration.Rate and sends it with Update_Time, as the time base panel does.
''' </summary>
Public Class ratefilewin
    Public Address As String
    ''' <summary>
    ''' The rates read from the file, one per step; Nothing until a file is loaded.
    ''' </summary>
    Private Rates() As Double
    Private CurrentStep As Integer

    Public Sub New(addr As String)
        ' Address is set before InitializeComponent, as in the panels.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()

        ' Channel labels are shown one-based, as in the panel captions.
        Me.Text = "File Rate Control " & Address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
    End Sub

    ''' <summary>
    ''' Reads the rates from a CSV/TXT file. Returns False, keeping the previous rates, when the file
    ''' cannot be read or holds no value.
    ''' </summary>
    Public Function LoadRateFile(path As String) As Boolean
        Dim newrates() As Double
        If LoadCsv(path, newrates) = False Then Return False
        If IsNothing(newrates) Then Return False
        If newrates.Length = 0 Then Return False
        StopSteps()
        Rates = newrates
        TextEdit1.Text = IO.Path.GetFileName(path)
        LabelControl5.Text = "0 / " & Rates.Length
        LabelControl6.Text = "-"
        Return True
    End Function

    ''' <summary>
    ''' Applies the first rate at once, then one more at each tick of Timer1, every Step Time ms.
    ''' After the last rate the file starts again from the first, until Stop.
    ''' </summary>
    Public Sub StartSteps()
        If IsNothing(Rates) Then Exit Sub
        CurrentStep = 0
        ApplyStep()
        Timer1.Interval = Math.Max(1, CInt(CalcEdit1.Value))
        Timer1.Start()
        SimpleButton2.Enabled = False
        SimpleButton3.Enabled = True
    End Sub

    Public Sub StopSteps()
        Timer1.Stop()
        SimpleButton2.Enabled = True
        SimpleButton3.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the channel's rate to the current step's value, clamped to the model's range, sends the
    ''' time base and shows the step and the rate applied.
    ''' </summary>
    Private Sub ApplyStep()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Dim rate As Double = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_RATE, Rates(CurrentStep))
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).TimeConfiguration.Rate = rate
        FindEmulatorBySN(SN).Update_Time(CH)
        LabelControl5.Text = (CurrentStep + 1) & " / " & Rates.Length
        LabelControl6.Text = rate.ToString()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        CurrentStep = (CurrentStep + 1) Mod Rates.Length
        ApplyStep()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Comma Separated Values (*.csv)|*.csv|Comma Separated Values (*.txt)|*.txt"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If LoadRateFile(OpenFileDialog1.FileName) = False Then
                MsgBox("Invalid CSV File. Import aborted", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        StartSteps()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        StopSteps()
    End Sub

    ''' <summary>
    ''' The steps end with the window; the last rate applied stays on the channel.
    ''' </summary>
    Private Sub ratefilewin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Timer1.Stop()
    End Sub
End Class
