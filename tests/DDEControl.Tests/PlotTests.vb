''' <summary>
''' The plot area: its tile bar and buttons, the Plot page of the ribbon, and what the plot timer
''' reads from the instrument.
''' </summary>
Public Class PlotTests
    Implements IDisposable

    ''' <summary>Leaves the program as it starts, for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Fresh()
        ClickTile("CH 1")
        ClickRibbon("Spectrum Only")
    End Sub

    Private Shared Function Plots() As multiplot
        Return MainWindow().User2
    End Function

    Private Shared Function Charts() As List(Of Gigasoft.ProEssentials.Pesgo)
        Return FindAll(Of Gigasoft.ProEssentials.Pesgo)(Plots())
    End Function

    ''' <summary>Clicks the tile-bar element showing text (the tiles are buttons of the bar).</summary>
    Private Shared Sub ClickTile(text As String)
        Application.DoEvents()
        FindAll(Of Button)(FindAll(Of DevExpress.XtraBars.Navigation.TileNavPane)(Plots())(0)).Find(Function(b) b.Text = text).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a right-hand button of the tile bar (they carry a glyph and no text).</summary>
    Private Shared Sub ClickBarButton(index As Integer)
        Application.DoEvents()
        FindAll(Of Button)(FindAll(Of DevExpress.XtraBars.Navigation.TileNavPane)(Plots())(0)).FindAll(Function(b) b.Text = "" AndAlso b.Parent.Dock = DockStyle.Right)(index).PerformClick()
    End Sub

    <Fact>
    Public Sub TilesAndLayoutsRelayTheLiveSpectrumAndSignal()
        Fresh()
        Enable(0)
        Demo().cfg.Config.Channel(0).EnergyConfiguration.Energy = 4000
        Demo().Update_Energy(0)
        ClickTile("CH 1")
        ClickRibbon("Spectrum Only")
        Assert.Single(Charts())
        Dim chart As Gigasoft.ProEssentials.Pesgo = Charts()(0)
        WaitFor(Function() chart.PeData.Y(0, 1000) > 0)
        Assert.True(chart.PeData.Y(0, 1000) > 0)
        Assert.Equal(0, chart.PeData.Y(0, 900))
        ClickTile("CH ALL")
        Assert.Equal(2, Charts().Count)
        ClickRibbon("Energy + Signal")
        Assert.Equal(4, Charts().Count)
        ClickTile("CH 1")
        ClickRibbon("Rate History")
        Assert.NotEmpty(FindAll(Of PlotHist)(Plots()))
    End Sub

    <Fact>
    Public Sub ResetClearsTheSpectrumScaleCyclesUnitsAndFreezeStopsReading()
        Fresh()
        Enable(0)
        ClickTile("CH 1")
        ClickRibbon("Spectrum Only")
        Dim buf(Demo().LoopbackSpectrumLen - 1) As Double
        WaitFor(Function()
                    Demo().LoopbackGetSpectrum(buf, 0)
                    Return buf.Sum() >= 500
                End Function)
        ' The right-hand buttons: "Reset / Auto Scale", then "Change Scale".
        ClickBarButton(0)
        Demo().LoopbackGetSpectrum(buf, 0)
        Assert.True(buf.Sum() < 500)
        For Each label As String In {"(Volts)", "(KeV)", "(channels)"}
            ClickBarButton(1)
            WaitFor(Function() Charts()(0).PeString.XAxisLabel = label)
            Assert.Equal(label, Charts()(0).PeString.XAxisLabel)
        Next
        ClickRibbon("Freeze")
        Dim frozen As Double = Charts()(0).PeData.Y(0, 500)
        Dim ticks As Integer = 0
        Dim counted As EventHandler = Sub() ticks += 1
        AddHandler Plots().Timer1.Tick, counted
        WaitFor(Function() ticks >= 3)
        RemoveHandler Plots().Timer1.Tick, counted
        Assert.Equal(frozen, Charts()(0).PeData.Y(0, 500))
        ClickRibbon("  Run  ")
        WaitFor(Function() Charts()(0).PeData.Y(0, 500) <> frozen)
        Assert.NotEqual(frozen, Charts()(0).PeData.Y(0, 500))
    End Sub

    ''' <summary>What the chart shows, as it last drew it: x from, x to, y from, y to.</summary>
    Private Shared Function Shown(chart As Gigasoft.ProEssentials.Pesgo) As Double()
        Return GetType(Gigasoft.ProEssentials.Pesgo).GetField("shown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(chart)
    End Function

    ''' <summary>Whether what the chart shows holds, once it does or a few seconds have passed.</summary>
    Private Shared Function Shows(chart As Gigasoft.ProEssentials.Pesgo, holds As Func(Of Double(), Boolean)) As Boolean
        WaitFor(Function() holds(Shown(chart)))
        Return holds(Shown(chart))
    End Function

    ''' <summary>A user's drag with the left button over the chart, from 2/5 to 3/5 of its width and height.</summary>
    Private Shared Sub Drag(chart As Gigasoft.ProEssentials.Pesgo)
        Dim events() As String = {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
        Dim fifths() As Integer = {2, 3, 3}
        For i As Integer = 0 To 2
            GetType(Control).GetMethod(events(i), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(chart,
                {New MouseEventArgs(MouseButtons.Left, 1, chart.Width * fifths(i) \ 5, chart.Height * fifths(i) \ 5, 0)})
        Next
    End Sub

    ''' <summary>Zoom Tools: the zoom button turns the charts' zoom from x alone to x and y ("Area") and back
    ''' ("Horizontal"); a drag over a chart zooms so, and "1:1 Fit" shows the whole data again.</summary>
    <Fact>
    Public Sub DragZoomsAsTheZoomModeSaysAndFitShowsTheWholeData()
        Fresh()
        Enable(0)
        ClickTile("CH 1")
        ClickRibbon("Spectrum Only")
        Dim chart As Gigasoft.ProEssentials.Pesgo = Charts()(0)
        WaitFor(Function() chart.PeData.Y(0, 500) > 0)
        ClickRibbon("Freeze")
        chart.Refresh()
        Dim whole() As Double = Shown(chart).Clone()
        Dim narrower As Func(Of Double(), Integer, Boolean) = Function(s, i) s(i + 1) - s(i) < (whole(i + 1) - whole(i)) / 2
        Try
            ClickRibbon("Horizontal")
            Drag(chart)
            Assert.True(Shows(chart, Function(s) narrower(s, 0) AndAlso narrower(s, 2)))
            ClickRibbon("1:1 Fit")
            Assert.True(Shows(chart, Function(s) s.SequenceEqual(whole)))
            ClickRibbon("   Area   ")
            Drag(chart)
            Assert.True(Shows(chart, Function(s) narrower(s, 0) AndAlso s.Skip(2).SequenceEqual(whole.Skip(2))))
            ClickRibbon("1:1 Fit")
            Assert.True(Shows(chart, Function(s) s.SequenceEqual(whole)))
        Finally
            ClickRibbon("  Run  ")
        End Try
    End Sub

    <Fact>
    Public Sub ExportWaveformWritesTheAverageOfTheAnalogInput()
        Fresh()
        Enable(0)
        ClickTile("ANALOG INPUT")
        Dim main As DDEMainWin = MainWindow()
        main.BarEditItem2.EditValue = 3
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "average.csv")
        If File.Exists(path) Then File.Delete(path)
        Using New ModalReplies(ModalReplies.Choose(path))
            ClickOn("ADC Input", "Export Waveform")
        End Using
        WaitFor(Function() File.Exists(path))
        Dim values() As String = File.ReadAllLines(path).Where(Function(l) l <> "").ToArray()
        Assert.Equal(4096, values.Length)
        Assert.InRange(values.Select(Function(v) CDbl(v)).Max(), 32000, 32768)
    End Sub

    <Fact>
    Public Sub ExpiredInstrumentIsReportedAsExpired()
        Dim main As DDEMainWin = MainWindow()
        AddEmulator("NI05S002", ConnectionMode.USB2)
        main.EmulatorHasBeenUpdated("NI05S002")
        Try
            Dim expired As String = "Instrument SN: NI05S002  is in not activated. Grace period is expired."
            WaitFor(Function() main.Messages.Caption = expired)
            Assert.Equal(expired, main.Messages.Caption)
        Finally
            main.EmulatorHasBeenUpdated("NI05DEMO")
            RemoveEmulator("NI05S002")
            main.User2.RelistEmulator()
        End Try
    End Sub
End Class
