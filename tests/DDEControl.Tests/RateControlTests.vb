Imports System.Linq
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Rate control: the time base panels, the File Rate Control window and the HTTP control server,
''' reached from the ribbon; the rate checked where it lands in the instrument.
''' </summary>
Public Class RateControlTests
    <Fact>
    Public Sub TimeBaseSendsRateModeAndDeadTimeAndTheMeasuredRateFollows()
        ' Fresh returns the same controller that Demo() gives, so emu and Box() both reach the
        ' demo instrument.
        Dim emu As EmulatorController = Fresh()
        ClickRibbon("Time Base")
        ' Time Base can open more than one TimeCtrl panel, so the one whose Address equals
        ' CGV.GetCurrentCh(0) is picked.
        Dim panel As TimeCtrl = FindAll(Of TimeCtrl)(MainWindow()).Find(Function(p) p.Address = CGV.GetCurrentCh(0))
        ' Read while the output is off: the measured-rate window starts empty.
        emu.UpdateDebug_Status(0)
        panel.time_mode.SelectedIndex = 1
        panel.CalcEdit1.Value = 100000
        panel.deadtime_mode.SelectedIndex = 2
        panel.CalcEdit3.Value = 25
        ' The output is switched on only after the rate and dead time are set.
        Enable(0)
        ' Poisson events through a 25 us non-paralyzable dead time: 100000 / (1 + 100000 * 25e-6).
        WaitFor(Function()
                    emu.UpdateDebug_Status(0)
                    Return emu.cfg.Config.Channel(0).Debug.Status.measured_rate > 0
                End Function)
        ' 100000 / (1 + 2.5) is about 28571 events per second; the range leaves a little over 5%
        ' either side for the Poisson spread.
        Assert.InRange(emu.cfg.Config.Channel(0).Debug.Status.measured_rate, 27000.0, 30200.0)

        ' Above the model's range the rate is clamped.
        panel.CalcEdit1.Value = 50000000
        ' Asking for 50000000 reads back 10000000, so the editor clamps the value, and the next
        ' line shows the device holds the same clamped rate.
        Assert.Equal(10000000D, panel.CalcEdit1.Value)
        Assert.Equal(10000000.0, Box().Read(0, "Rate"))
    End Sub

    <Fact>
    Public Sub FileRateControlStepsTheRateFromAFile()
        Dim emu As EmulatorController = Fresh()
        ' GetTempFileName creates each file empty; only the rates file is then filled, with a
        ' header line and two rates.
        Dim rates As String = Path.GetTempFileName()
        Dim empty As String = Path.GetTempFileName()
        File.WriteAllText(rates, "rate" & vbLf & "1500" & vbLf & "2500" & vbLf)
        ClickRibbon("File Rate Control")
        Dim win As ratefilewin = Application.OpenForms.OfType(Of ratefilewin)().Last()
        Try
            ' LoadRateFile gives False for the empty file and True for the one with rates.
            Assert.False(win.LoadRateFile(empty))
            Assert.True(win.LoadRateFile(rates))
            win.CalcEdit1.Value = 50
            win.SimpleButton2.PerformClick()
            ' Right after SimpleButton2 is clicked, the device already holds the file's first
            ' rate.
            Assert.Equal(1500.0, Box().Read(0, "Rate"))
            ' Waiting until the rate leaves 1500 lets the window take its next step; the label
            ' then reads "2 / 2".
            WaitFor(Function() Box().Read(0, "Rate") <> 1500)
            Assert.Equal(2500.0, emu.cfg.Config.Channel(0).TimeConfiguration.Rate)
            Assert.Equal(2500.0, Box().Read(0, "Rate"))
            Assert.Equal("2 / 2", win.LabelControl5.Text)
            win.SimpleButton3.PerformClick()
        Finally
            ' Closing the window and deleting both files happen even when an assertion fails.
            win.Close()
            File.Delete(rates)
            File.Delete(empty)
        End Try
    End Sub

    <Fact>
    Public Sub EnableServerSetsTheRateFromAnHttpRequestAndFreesThePortWhenOff()
        Dim emu As EmulatorController = Fresh()
        ' Binding port 0 lets the system choose a free port, which is released at once so the
        ' server can take it.
        Dim finder As New TcpListener(IPAddress.Loopback, 0)
        finder.Start()
        Dim port As Integer = DirectCast(finder.LocalEndpoint, IPEndPoint).Port
        finder.Stop()

        Dim main As DDEMainWin = MainWindow()
        ' The port box is the first TextBox in the same container as the "TCP Port" label.
        Dim portBox As TextBox = FindAll(Of TextBox)(FindAll(Of Label)(main).Find(Function(l) l.Text.Trim() = "TCP Port").Parent)(0)
        Dim server As CheckBox = FindAll(Of CheckBox)(main).Find(Function(c) c.Text = "Enable Server")
        portBox.Text = port.ToString()
        server.Checked = True
        Try
            Assert.Equal("2500", Request(port, "/rate?ch=0&rate=2500", 200))
            Assert.Equal(2500.0, Box().Read(0, "Rate"))
            ' Channel 1 asked for 5e7 answers 10000000, the same clamp the time base applies.
            Assert.Equal("10000000", Request(port, "/rate?ch=1&rate=5e7", 200))
            Request(port, "/rate?ch=0&rate=fast", 400)
            Request(port, "/rate?ch=0&rate=-5", 400)
            Request(port, "/rate?ch=7&rate=100", 404)
            Request(port, "/speed?ch=0&rate=100", 404)
            ' None of the refused requests changed channel 0's rate.
            Assert.Equal(2500.0, emu.cfg.Config.Channel(0).TimeConfiguration.Rate)
        Finally
            server.Checked = False
        End Try
        ' Start throws if the port is still held, so this passes only once the server has let it
        ' go.
        Dim again As New TcpListener(IPAddress.Loopback, port)
        again.Start()
        again.Stop()
    End Sub

    ''' <summary>Sends GET path to the server on this machine, checks the status, returns the body.</summary>
    Private Shared Function Request(port As Integer, path As String, status As Integer) As String
        Dim req As HttpWebRequest = WebRequest.Create("http://127.0.0.1:" & port & path)
        req.Proxy = Nothing
        req.Timeout = 5000
        Dim resp As HttpWebResponse
        Try
            resp = req.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            resp = ex.Response
        End Try
        Using resp
            Assert.Equal(status, CInt(resp.StatusCode))
            Using reader As New StreamReader(resp.GetResponseStream())
                Return reader.ReadToEnd().Trim()
            End Using
        End Using
    End Function
End Class
