' Hosts one, two or four ProEssentials Pesgo charts in a TableLayoutPanel and draws waveform or
' spectrum data into them by index. The constructor builds the grid for the chosen layout and
' styles each chart through DisegnaGrafico, which also loads 4 subsets of 16384 zero points.
' InitilizePlot can later restyle one chart and set its point count and Y scaling. PlotStandard
' fills one subset and PlotStandardQuad fills four, converting x and y through the channel
' conversions of the emulator found by serial number. The Pego list and the _loglin flag are
' shared by all methods, and every id must index a chart the constructor created.
Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums

Public Class c_plot1
    ''' <summary>
    ''' Charts in creation order; position i is the id the other methods take. Only the constructor
    ''' fills it, with 1, 2 or 4 entries depending on the layout.
    ''' </summary>
    Private Pego As List(Of Pesgo) = New List(Of Pesgo) 'objects for 2 plot visualization
    ''' <summary>
    ''' Log/linear flag stored by SetVLogLin. Nonzero selects the log Y path in PlotStandard, but
    ''' only while the chart method is LineHiLoLog. It defaults to 0, so plots stay linear until it
    ''' is set.
    ''' </summary>
    Dim _loglin As Integer
    ''' <summary>
    ''' X unit for a plot call; it picks both the axis label and how the sample index is turned into
    ''' an X value.
    ''' </summary>
    Public Enum XAxeScale : xLSB : xSample : xVolt : xKeV : xus : End Enum
    ''' <summary>
    ''' Y unit; yLSB plots raw values times a scale, while yVolt and yKeV pass each value through
    ''' the channel conversions.
    ''' </summary>
    Public Enum YAxeScale : yLSB : yVolt : yKeV : End Enum
    ''' <summary>
    ''' Layout fixed at construction: one chart filling the panel, two stacked in rows, or a 2x2
    ''' grid.
    ''' </summary>
    Public Enum ModeLayoutPlot : mode_single : mode_dual : mode_quad : End Enum
    ''' <summary>
    ''' Applies to every chart at once: 0 allows horizontal-only zoom and 1 allows both axes. Any
    ''' other value leaves the current zoom setting unchanged.
    ''' </summary>
    Public Sub SetZoomMode(ByVal zm As Integer)
        'controlla il tipo di zoom asse Y - 0 bisezione - univoco
        If zm = 0 Then
            For Each ped As Pesgo In Pego
                ped.PeUserInterface.Allow.Zooming = AllowZooming.Horizontal
            Next
        End If

        If zm = 1 Then
            For Each ped As Pesgo In Pego
                ped.PeUserInterface.Allow.Zooming = AllowZooming.HorzAndVert
            Next
        End If
    End Sub
    ''' <summary>
    ''' Only stores the flag; it takes effect on the next PlotStandard call, not on data already
    ''' drawn.
    ''' </summary>
    Public Sub SetVLogLin(ByVal loglin As Integer)
        _loglin = loglin
    End Sub
    ''' <summary>
    ''' Undoes the zoom on every chart, returning each one to its full data range.
    ''' </summary>
    Public Sub ZoomToFit()
        For Each ped As Pesgo In Pego
            ped.PeFunction.UndoZoom()
        Next
    End Sub
    ''' <summary>
    ''' Re-runs the full style setup on chart id with plotting method Gtyle, which resets it to 4
    ''' zero-filled subsets. It then sets the point count to Length, chooses Y scaling and labels
    ''' subsets. An id outside Pego's range throws here, because this method has no Catch.
    ''' </summary>
    Public Sub InitilizePlot(ByVal id As Integer,
                               ByVal Length As Integer,
                               ByVal Gtyle As SGraphPlottingMethod,
                               ByVal AutoScale As Boolean,
                               Optional ByVal probeDesc As List(Of String) = Nothing)
        ' This must run first, because it sets Points to 16384 and turns AutoScaleData on, and the
        ' lines below then override those values.
        DisegnaGrafico(Pego(id), Gtyle)
        Pego(id).PeData.Points = Length
        Pego(id).Refresh()

        ' Manual mode caps only the Y maximum at a fixed value and leaves the minimum automatic;
        ' auto mode clears manual control and restores data autoscaling.
        If Not AutoScale Then 'se il manualscale e' attitavo controllo i valori   
            Pego(id).PeGrid.Configure.ManualScaleControlY = Gigasoft.ProEssentials.Enums.ManualScaleControl.Max
            Pego(id).PeGrid.Configure.ManualMaxY = 32576
        Else
            Pego(id).PeGrid.Configure.ManualScaleControlY = Gigasoft.ProEssentials.Enums.ManualScaleControl.None
            Pego(id).PeData.AutoScaleData = True
        End If

        ' Labels go to subsets 0, 1, 2 and so on, in list order.
        If (IsNothing(probeDesc) = False) Then
            Dim cnt As Integer
            cnt = 0
            For Each probe In probeDesc
                Pego(id).PeString.SubsetLabels(cnt) = probe
                cnt = cnt + 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' Draws y as subset 0 of chart id. In channel and sample modes X is i*xsc. In Volt, KeV and
    ''' time modes, i*xsc goes through the channel conversions and is then multiplied by ysc, and
    ''' also by 2 in Volt mode. Y is y(i)*ysc, or the converted value times ysc.
    ''' </summary>
    Public Sub PlotStandard(ByVal id As Integer, ByVal y() As Double,
                            ByVal x_mode As XAxeScale,
                            ByVal y_mode As YAxeScale,
                            ByVal xsc As Double,
                            ByVal ysc As Double,
                            ByVal channel As Integer,
                            ByVal SN As String)
        ' Any exception in the body is caught and discarded. The chart then keeps whatever was
        ' written before the failure and is not refreshed.
        Try
            ' Found once per call. It is dereferenced only in the conversion modes, so xLSB or
            ' xSample combined with yLSB, and the log path, use no emulator data.
            Dim emu As EmulatorController = FindEmulatorBySN(SN)

            If x_mode = XAxeScale.xLSB Then Pego(id).PeString.XAxisLabel = "(channels)"
            If x_mode = XAxeScale.xSample Then Pego(id).PeString.XAxisLabel = "(samples)"
            If x_mode = XAxeScale.xVolt Then Pego(id).PeString.XAxisLabel = "(Volts)"
            If x_mode = XAxeScale.xKeV Then Pego(id).PeString.XAxisLabel = "(KeV)"
            If x_mode = XAxeScale.xus Then Pego(id).PeString.XAxisLabel = "(us)"

            If y_mode = YAxeScale.yLSB Then
                Pego(id).PeString.YAxisLabel = ""
            End If
            If y_mode = YAxeScale.yVolt Then Pego(id).PeString.YAxisLabel = "(V)"
            If y_mode = YAxeScale.yKeV Then Pego(id).PeString.YAxisLabel = "(KeV)"

            ' Setting Subsets to 1 hides the other three subsets made by DisegnaGrafico. Points
            ' follows the input length, so an empty array gives zero points and the loop does not
            ' run.
            Pego(id).PeData.Subsets = 1
            Pego(id).PeData.Points = y.Length

            For i As Integer = 0 To Pego(id).PeData.Points - 1
                If (x_mode = XAxeScale.xLSB Or x_mode = XAxeScale.xSample) Then
                    Pego(id).PeData.X(0, i) = i * xsc
                End If
                ' CInt rounds i*xsc to the nearest integer (ties to even) before conversion. For
                ' example, i=10 and xsc=2 give LSBToV(20), doubled and then times ysc.
                If (x_mode = XAxeScale.xVolt) Then Pego(id).PeData.X(0, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV(CInt(i * xsc)) * 2 * ysc
                If (x_mode = XAxeScale.xKeV) Then Pego(id).PeData.X(0, i) = (emu.cfg.Config.Channel(channel).Conversions.lsbToKeV(CInt(i * xsc))) * ysc
                ' SampleToT takes the unrounded product i*xsc.
                If (x_mode = XAxeScale.xus) Then Pego(id).PeData.X(0, i) = emu.cfg.Config.Channel(channel).Conversions.SampleToT(i * xsc) * ysc

                ' The log path is taken only when _loglin is nonzero and the chart method is
                ' LineHiLoLog; otherwise the Y axis is linear and y_mode applies. The condition
                ' does not change inside the loop, so every point takes the same branch.
                If (_loglin = 0 Or Pego(id).PePlot.Method <> SGraphPlottingMethod.LineHiLoLog) Then
                    Pego(id).PeGrid.Configure.YAxisScaleControl = Enums.ScaleControl.Normal
                    If y_mode = YAxeScale.yLSB Then Pego(id).PeData.Y(0, i) = y(i) * ysc
                    If y_mode = YAxeScale.yVolt Then Pego(id).PeData.Y(0, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV(y(i)) * ysc
                    If y_mode = YAxeScale.yKeV Then Pego(id).PeData.Y(0, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToKeV(y(i)) * ysc
                Else
                    ' The log path ignores y_mode and adds 1 so zero counts stay plottable on a
                    ' log axis. For example, y=0 and ysc=1 give 1, and y=9 gives 10.
                    Pego(id).PeData.Y(0, i) = y(i) * ysc + 1
                    Pego(id).PeGrid.Configure.YAxisScaleControl = Enums.ScaleControl.Log
                    Pego(id).PeGrid.Configure.XAxisScaleControl = Enums.ScaleControl.Normal
                End If

            Next
            Pego(id).Refresh()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Draws four traces into subsets 0 to 3 of chart id, all sharing one X computed from the
    ''' index. Only y1 and y2 follow y_mode; y3 and y4 are always the raw value times their trace
    ''' gain. TimeScale scales X in channel, sample and time modes, but not in Volt or KeV modes.
    ''' </summary>
    Public Sub PlotStandardQuad(ByVal id As Integer,
                                ByVal y1() As Integer,
                                ByVal y2() As Integer,
                                ByVal y3() As Integer,
                                ByVal y4() As Integer,
                                ByVal x_mode As XAxeScale,
                                ByVal y_mode As YAxeScale,
                                ByVal channel As Integer,
                                ByVal SN As String, Optional ByVal TimeScale As Double = 1)
        Try
            ' Used for every point, even in yLSB mode, because the trace gains come from its
            ' configuration.
            Dim emu As EmulatorController = FindEmulatorBySN(SN)

            If x_mode = XAxeScale.xLSB Then Pego(id).PeString.XAxisLabel = "(channels)"
            If x_mode = XAxeScale.xSample Then Pego(id).PeString.XAxisLabel = "(samples)"
            If x_mode = XAxeScale.xVolt Then Pego(id).PeString.XAxisLabel = "(Volts)"
            If x_mode = XAxeScale.xKeV Then Pego(id).PeString.XAxisLabel = "(KeV)"
            If x_mode = XAxeScale.xus Then Pego(id).PeString.XAxisLabel = "(us)"

            If y_mode = YAxeScale.yLSB Then
                Pego(id).PeString.YAxisLabel = ""
            End If
            If y_mode = YAxeScale.yVolt Then Pego(id).PeString.YAxisLabel = "(V)"
            If y_mode = YAxeScale.yKeV Then Pego(id).PeString.YAxisLabel = "(KeV)"

            ' Points comes from y1, so y2, y3 and y4 must be at least as long. Otherwise the loop
            ' throws and the Catch ends the call with a partial, unrefreshed plot.
            Pego(id).PeData.Subsets = 4
            Pego(id).PeData.Points = y1.Length

            For i As Integer = 0 To Pego(id).PeData.Points - 1
                ' Values above 8190 in y1 and y2 are rewritten in place as 8191 minus the value,
                ' so 8191 becomes 0 and 8200 becomes -9. Arrays are references, so the caller's
                ' arrays change too, and a second call on the same data maps the result again. y3
                ' and y4 are not changed.
                If (y1(i) > 8190) Then y1(i) = 8191 - y1(i)
                If (y2(i) > 8190) Then y2(i) = 8191 - y2(i)
                If (x_mode = XAxeScale.xLSB Or x_mode = XAxeScale.xSample) Then
                    Pego(id).PeData.X(0, i) = i * TimeScale
                    Pego(id).PeData.X(1, i) = i * TimeScale
                    Pego(id).PeData.X(2, i) = i * TimeScale
                    Pego(id).PeData.X(3, i) = i * TimeScale
                End If
                ' Volt and KeV X use the raw index i without TimeScale; Volt doubles the converted
                ' value, as PlotStandard does.
                If (x_mode = XAxeScale.xVolt) Then
                    Pego(id).PeData.X(0, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV((i)) * 2
                    Pego(id).PeData.X(1, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV((i)) * 2
                    Pego(id).PeData.X(2, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV((i)) * 2
                    Pego(id).PeData.X(3, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV((i)) * 2
                End If
                If (x_mode = XAxeScale.xKeV) Then
                    Pego(id).PeData.X(0, i) = emu.cfg.Config.Channel(channel).Conversions.lsbToKeV((i))
                    Pego(id).PeData.X(1, i) = emu.cfg.Config.Channel(channel).Conversions.lsbToKeV((i))
                    Pego(id).PeData.X(2, i) = emu.cfg.Config.Channel(channel).Conversions.lsbToKeV((i))
                    Pego(id).PeData.X(3, i) = emu.cfg.Config.Channel(channel).Conversions.lsbToKeV((i))
                End If
                If (x_mode = XAxeScale.xus) Then
                    Pego(id).PeData.X(0, i) = emu.cfg.Config.Channel(channel).Conversions.SampleToT((i)) * TimeScale
                    Pego(id).PeData.X(1, i) = emu.cfg.Config.Channel(channel).Conversions.SampleToT((i)) * TimeScale
                    Pego(id).PeData.X(2, i) = emu.cfg.Config.Channel(channel).Conversions.SampleToT((i)) * TimeScale
                    Pego(id).PeData.X(3, i) = emu.cfg.Config.Channel(channel).Conversions.SampleToT((i)) * TimeScale
                End If

                ' In yLSB mode each trace is multiplied by the gain of its own trace slot (0 to 3)
                ' in the MCA monitor configuration.
                If y_mode = YAxeScale.yLSB Then Pego(id).PeData.Y(0, i) = y1(i) * emu.cfg.Config.MCAChannel.MonitorCfg.Trace(0).Gain
                If y_mode = YAxeScale.yVolt Then Pego(id).PeData.Y(0, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV(y1(i))
                If y_mode = YAxeScale.yKeV Then Pego(id).PeData.Y(0, i) = emu.cfg.Config.Channel(channel).Conversions.lsbToKeV(y1(i))
                If y_mode = YAxeScale.yLSB Then Pego(id).PeData.Y(1, i) = y2(i) * emu.cfg.Config.MCAChannel.MonitorCfg.Trace(1).Gain
                If y_mode = YAxeScale.yVolt Then Pego(id).PeData.Y(1, i) = emu.cfg.Config.Channel(channel).Conversions.LSBToV(y2(i))
                If y_mode = YAxeScale.yKeV Then Pego(id).PeData.Y(1, i) = emu.cfg.Config.Channel(channel).Conversions.lsbToKeV(y2(i))
                Pego(id).PeData.Y(2, i) = y3(i) * emu.cfg.Config.MCAChannel.MonitorCfg.Trace(2).Gain
                Pego(id).PeData.Y(3, i) = y4(i) * emu.cfg.Config.MCAChannel.MonitorCfg.Trace(3).Gain
            Next
            Pego(id).PeData.Points = y1.Length
            Pego(id).Refresh()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Builds the grid for layoutmode and creates the charts in index order. Dual places index 0 in
    ''' row 0 and index 1 in row 1. Quad puts 0 and 1 left and right in row 0, and 2 and 3 in row 1.
    ''' Each chart starts as LineHiLoLog. A value outside the enum leaves the panel without styles
    ''' and Pego empty.
    ''' </summary>
    Public Sub New(ByVal layoutmode As ModeLayoutPlot)

        ' Chiamata richiesta da progettazione.
        InitializeComponent()

        ' Existing row and column styles and list entries are cleared, so the grid matches exactly
        ' the styles added below.
        TableLayoutPanel1.RowStyles.Clear()
        TableLayoutPanel1.ColumnStyles.Clear()
        Pego.Clear()

        If layoutmode = ModeLayoutPlot.mode_single Then
            ' add 1 pesgo
            TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            TableLayoutPanel1.Refresh()

            Dim Peg As New Pesgo
            Pego.Add(Peg)

            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            ' In single mode the chart is added to Pego before styling; in dual and quad it is
            ' styled first. Either way, DisegnaGrafico acts on the same object that ends up in the
            ' list.
            DisegnaGrafico(Pego(Pego.Count - 1), Enums.SGraphPlottingMethod.LineHiLoLog)

            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 0, 0)
        End If


        If layoutmode = ModeLayoutPlot.mode_dual Then
            ' add 2 pesgo
            TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

            Dim Peg As New Pesgo
            DisegnaGrafico(Peg, Enums.SGraphPlottingMethod.LineHiLoLog)
            Pego.Add(Peg)
            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 0, 0)

            Peg = New Pesgo
            DisegnaGrafico(Peg, Enums.SGraphPlottingMethod.LineHiLoLog)
            Pego.Add(Peg)
            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 0, 1)

        End If

        If layoutmode = ModeLayoutPlot.mode_quad Then
            ' add 4 pesgo
            TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
            TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

            Dim Peg As New Pesgo
            DisegnaGrafico(Peg, Enums.SGraphPlottingMethod.LineHiLoLog)

            Pego.Add(Peg)
            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 0, 0)

            Peg = New Pesgo
            DisegnaGrafico(Peg, Enums.SGraphPlottingMethod.LineHiLoLog)
            Pego.Add(Peg)
            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 1, 0)

            Peg = New Pesgo
            DisegnaGrafico(Peg, Enums.SGraphPlottingMethod.LineHiLoLog)
            Pego.Add(Peg)
            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 0, 1)

            Peg = New Pesgo
            DisegnaGrafico(Peg, Enums.SGraphPlottingMethod.LineHiLoLog)
            Pego.Add(Peg)
            Pego(Pego.Count - 1).Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(Pego(Pego.Count - 1), 1, 1)
        End If

    End Sub

    ''' <summary>
    ''' Applies the full style set to grafico and makes Gtyle its plotting method. Several
    ''' properties are assigned more than once and the later value wins. So QuickStyle ends as
    ''' MediumInset, mouse dragging ends off, line shadows end off, and grid lines end on both axes.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Pesgo, ByVal Gtyle As SGraphPlottingMethod)

        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True

        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = PlotGradientStyle.BottomDarken80
        grafico.PePlot.Option.AreaBevelStyle = BevelStyle.BottomRight
        grafico.PePlot.Option.SplineGradientStyle = PlotGradientStyle.BottomDarken80
        grafico.PePlot.Option.SplineBevelStyle = SplineBevelStyle.BottomRight

        grafico.PeConfigure.PrepareImages = True

        ' Preloads 4 subsets of 16384 points with X equal to the index and Y equal to 0, so a new
        ' chart shows flat traces until data arrives. The plot methods then reduce Subsets and
        ' Points.
        grafico.PeData.Subsets = 4
        grafico.PeData.Points = 4096 * 4

        For i = 0 To 4096 * 4 - 1
            grafico.PeData.X(0, i) = CSng(i)
            grafico.PeData.Y(0, i) = 0
            grafico.PeData.X(1, i) = i
            grafico.PeData.Y(1, i) = 0
            grafico.PeData.X(2, i) = i
            grafico.PeData.Y(2, i) = 0
            grafico.PeData.X(3, i) = i
            grafico.PeData.Y(3, i) = 0
        Next

        grafico.PePlot.DataShadows = DataShadows.None
        grafico.PeUserInterface.Allow.FocalRect = False

        grafico.PePlot.Method = SGraphPlottingMethod.Line
        grafico.PeGrid.LineControl = GridLineControl.None
        grafico.PeGrid.Style = GridStyle.Dot
        grafico.PeUserInterface.Allow.Zooming = AllowZooming.None
        grafico.PeUserInterface.Allow.ZoomStyle = ZoomStyle.Transparent


        grafico.PeString.MainTitle = ""

        grafico.PeString.SubTitle = ""
        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(channels)"

        ' The subset 0 colour is set through PeColor; subsets 1 to 3 get their colours further
        ' down through PePlot.
        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 128, 255)

        grafico.PeLegend.SubsetLineTypes(0) = LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = PointType.DotSolid

        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = LegendStyle.OneLine

        grafico.PeGrid.Option.MultiAxisStyle = MultiAxisStyle.GroupAllAxes
        grafico.PeFont.Fixed = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Enums.QuickStyle.MediumNoBorder

        grafico.PePlot.Option.GradientBars = 8
        grafico.PeConfigure.TextShadows = TextShadows.Shadows

        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True

        grafico.PePlot.Option.LineShadows = True

        grafico.PeFont.FontSize = FontSize.Small

        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True

        grafico.PeData.Precision = DataPrecision.OneDecimal

        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600

        grafico.PeConfigure.RenderEngine = RenderEngine.Direct3D
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True

        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Enums.QuickStyle.MediumInset

        grafico.PeGrid.LineControl = GridLineControl.Both
        grafico.PeGrid.Option.YAxisLongTicks = False
        grafico.PeGrid.Option.ShowXAxis = ShowAxis.All
        grafico.PeGrid.Option.ShowYAxis = ShowAxis.All

        ' Gtyle is applied here, replacing the Line method set earlier. The Horizontal zoom set
        ' here can later be changed by SetZoomMode.
        grafico.PePlot.Method = Gtyle
        grafico.PeUserInterface.Allow.Zooming = AllowZooming.Horizontal
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PeUserInterface.Dialog.PlotCustomization = False

        grafico.PeData.SpeedBoost = 20

        grafico.PeGrid.Configure.AutoMinMaxPadding = 1
        grafico.PeData.AutoScaleData = True

        grafico.PePlot.SubsetLineTypes(0) = LineType.ThinSolid

        grafico.PePlot.Option.LineShadows = False

        grafico.PeConfigure.RenderEngine = RenderEngine.Direct3D
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True

        grafico.PeAnnotation.Line.TextSize = 80

        grafico.PeAnnotation.Show = True

        grafico.PeUserInterface.Allow.ZoomStyle = ZoomStyle.Transparent
        grafico.PeUserInterface.Cursor.Mode = CursorMode.NoCursor
        grafico.PeUserInterface.Cursor.PromptTracking = True
        grafico.PeUserInterface.Cursor.PromptStyle = CursorPromptStyle.None
        grafico.PeUserInterface.HotSpot.Data = True

        grafico.PeUserInterface.Cursor.MouseCursorControl = True

        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True

        grafico.PePlot.ZoomWindow.Show = True

        ' Points holding this value are treated by the chart as missing and are not drawn.
        grafico.PeData.NullDataValue = -10000000000.0

        grafico.Refresh()

        grafico.PeFunction.ReinitializeResetImage()

        grafico.PeConfigure.BorderTypes = Enums.TABorder.SingleLine

        grafico.PePlot.SubsetLineTypes(1) = LineType.ThinSolid
        grafico.PePlot.SubsetLineTypes(2) = LineType.ThinSolid
        grafico.PePlot.SubsetLineTypes(3) = LineType.ThinSolid

        grafico.PePlot.SubsetColors(1) = Color.Red
        grafico.PePlot.SubsetColors(2) = Color.Green
        grafico.PePlot.SubsetColors(3) = Color.Orange

        ' Each styling call adds one more handler. InitilizePlot calls this again on an existing
        ' chart, so Rmenu is attached once more per call.
        AddHandler grafico.MouseClick, AddressOf Rmenu
    End Sub

    Sub Rmenu(ByVal sender As System.Object, _
ByVal e As System.Windows.Forms.MouseEventArgs)

        Select Case (e.Button)
            Case MouseButtons.Left


            Case MouseButtons.Right


        End Select

    End Sub

    Private Sub c_plot1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub
End Class
