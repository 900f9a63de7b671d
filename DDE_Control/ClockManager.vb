' Shows and changes the clock routing of an emulator, which is found by the serial number taken
' from the form's address string. The constructor reads the current input and output clock values
' into two lists of two entries each, and the button writes the chosen list indexes back.
Imports System.Web

Public Class ClockManager

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Dim BARDisabled As Boolean = False
    Dim PreventUpdate As Boolean = True

    Public Address As String
    Public Sub New(ByVal addr As String)

        Me.Address = addr

        ' This call is required by the designer.
        InitializeComponent()
        ' The lists are filled before SelectedIndex is set, so indexes 0 and 1 exist when the
        ' values are read.
        clkin.Items.Clear()
        clkin.Items.Add("Internal Clock")
        clkin.Items.Add("Externel, 25 MHz, 3.3V LVCMOS")
        clk_out.Items.Clear()
        clk_out.Items.Add("Disabled")
        clk_out.Items.Add("Enabled, 25 MHz, 3.3V LVCMOS")
        Dim SN As String
        Dim chanum As Integer
        GetSNandCHFromAddressString(Me.Address, SN, chanum)
        Dim TGEmu As EmulatorController = FindEmulatorBySN(SN)
        Dim _clkin, _clkout As UInteger
        TGEmu.ClockGet(_clkin, _clkout)
        ' Any nonzero value selects entry 1, so a reading of 2 shows the external clock.
        If _clkin = 0 Then
            clkin.SelectedIndex = 0
        Else
            clkin.SelectedIndex = 1
        End If
        If _clkout = 0 Then
            clk_out.SelectedIndex = 0
        Else
            clk_out.SelectedIndex = 1
        End If


    End Sub

    Private Sub ClockManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim SN As String
        Dim chanum As Integer
        GetSNandCHFromAddressString(Me.Address, SN, chanum)
        Dim TGEmu As EmulatorController = FindEmulatorBySN(SN)
        ' The list indexes go straight to ClockSet, so entry order must match the read mapping:
        ' entry 0 is internal or disabled.
        TGEmu.ClockSet(clkin.SelectedIndex, clk_out.SelectedIndex)
        MsgBox("Clock route settings has been written on flash. Restart the instrument to apply settings", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
    End Sub
End Class
