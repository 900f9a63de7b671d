''' <summary>
''' A form that shows three ProEssentials scientific graphs (Pego1 to Pego3), each with two subsets
''' labelled CH 1 and CH 2. On load, DisegnaGrafico gives each graph the same base setup and seeds
''' it with zero points, and then the load handler sets the titles and axis labels. PushData then
''' adds one sample to all three graphs per call. The graphs share the field newx as their x
''' coordinate, which keeps their curves aligned. SetZoomMode and ZoomToFit apply the same zoom
''' change to all three graphs together.
''' </summary>
Public Class PlotHist
    ''' <summary>
    ''' Shared x coordinate for every appended point on all three graphs. DisegnaGrafico reads it
    ''' but does not advance it. Only PushData increments it, once per call, after all three graphs
    ''' are written, so the first PushData sample lands at x = 0 alongside the seed points.
    ''' </summary>
    Dim newx As Single = 0
    ''' <summary>
    ''' Written by SetVLogLin; no other shown code reads it.
    ''' </summary>
    Dim _loglin As Integer
    ''' <summary>
    ''' Several properties are assigned more than once, and the last assignment wins. Method ends as
    ''' Gtyle, QuickStyle as MediumNoBorder, mouse dragging as False, Zooming as Horizontal and grid
    ''' LineControl as Both. Check the later lines before changing an earlier one.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True
        '2D Look 
        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = Gigasoft.ProEssentials.Enums.PlotGradientStyle.RadialBottomRight
        grafico.PePlot.Option.AreaBevelStyle = Gigasoft.ProEssentials.Enums.BevelStyle.MediumSmooth
        grafico.PePlot.Option.SplineGradientStyle = Gigasoft.ProEssentials.Enums.PlotGradientStyle.RadialBottomRight
        grafico.PePlot.Option.SplineBevelStyle = Gigasoft.ProEssentials.Enums.SplineBevelStyle.MediumSmooth

        grafico.PeConfigure.PrepareImages = True
        ' The graph gets two subsets with one zeroed point each, and then the point count is
        ' raised to 100.
        grafico.PeData.Subsets = 2
        grafico.PeData.Points = 1
        grafico.PeData.X(0, 0) = 0
        grafico.PeData.Y(0, 0) = 0
        grafico.PeData.X(1, 0) = 0
        grafico.PeData.Y(1, 0) = 0
        grafico.PeData.Points = 100

        grafico.PePlot.DataShadows = Gigasoft.ProEssentials.Enums.DataShadows.None
        grafico.PeUserInterface.Allow.FocalRect = False
        grafico.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.PointsPlusLine
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.None
        grafico.PeGrid.Style = Gigasoft.ProEssentials.Enums.GridStyle.Dot

        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.None
        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect
        grafico.PeString.MainTitle = ""
        grafico.PeString.SubTitle = ""

        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(channels)"

        ' Only subset 0 gets an explicit colour; subset 1 keeps whatever the library or the quick
        ' style assigns.
        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 128, 255)
        grafico.PeLegend.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid
        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = Gigasoft.ProEssentials.Enums.LegendStyle.TwoLine


        grafico.PeGrid.Option.MultiAxisStyle = Gigasoft.ProEssentials.Enums.MultiAxisStyle.GroupAllAxes

        grafico.PeFont.Fixed = True

        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumLine

        grafico.PePlot.Option.GradientBars = 8
        grafico.PeConfigure.TextShadows = Gigasoft.ProEssentials.Enums.TextShadows.Shadows

        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True


        grafico.PePlot.Option.LineShadows = True

        grafico.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True

        grafico.PeData.Precision = Gigasoft.ProEssentials.Enums.DataPrecision.OneDecimal
        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600

        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Direct3D
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumNoBorder

        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
        grafico.PeGrid.Option.YAxisLongTicks = False

        grafico.PeGrid.Option.ShowXAxis = Gigasoft.ProEssentials.Enums.ShowAxis.All
        grafico.PeGrid.Option.ShowYAxis = Gigasoft.ProEssentials.Enums.ShowAxis.All
        ' Overrides the PointsPlusLine method set above, so the caller's Gtyle decides the
        ' plotting style.
        grafico.PePlot.Method = Gtyle
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True

        grafico.PeUserInterface.Dialog.PlotCustomization = False
        grafico.PeData.SpeedBoost = 20
        grafico.PeGrid.Configure.AutoMinMaxPadding = 1
        grafico.PeData.AutoScaleData = True
        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PePlot.Option.LineShadows = False
        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Direct3D
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeAnnotation.Line.TextSize = 80
        grafico.PeAnnotation.Show = True
        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect
        grafico.PeUserInterface.Cursor.Mode = Gigasoft.ProEssentials.Enums.CursorMode.NoCursor
        grafico.PeUserInterface.Cursor.PromptTracking = True
        grafico.PeUserInterface.Cursor.PromptStyle = Gigasoft.ProEssentials.Enums.CursorPromptStyle.None
        grafico.PeUserInterface.HotSpot.Data = True
        grafico.PeUserInterface.Cursor.MouseCursorControl = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PePlot.ZoomWindow.Show = True
        ' Sets the value the chart uses to mark missing data.
        grafico.PeData.NullDataValue = -10000000000.0
        ' The graph is refreshed and its image rebuilt so the settings above take effect before
        ' seed points are added.
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()

        grafico.PeConfigure.BorderTypes = Gigasoft.ProEssentials.Enums.TABorder.SingleLine

        grafico.PeString.SubsetLabels(0) = "CH 1"
        grafico.PeString.SubsetLabels(1) = "CH 2"
        grafico.PeGrid.Configure.AutoMinMaxPaddingY = 5

        ' Two zeros, one for each subset, reused as the seed values on every pass of the loop
        ' below.
        Dim data1(1) As Single
        data1(0) = 0.0F
        data1(1) = 0.0F
        Dim flag As Integer = 0
        ' The loop runs with flag from 0 to 10, which is 11 passes. Each pass sends data1 and then
        ' erx through PEvsetW, so at load (newx = 0) every graph receives 11 zero pairs at x = 0.
        Do While flag <= 10
            Dim erx(1) As Single
            erx(0) = newx
            erx(1) = newx
            Gigasoft.ProEssentials.Api.PEvsetW(grafico.PeSpecial.HObject, 3276, data1, 1)
            Gigasoft.ProEssentials.Api.PEvsetW(grafico.PeSpecial.HObject, 3658, erx, 1)
            flag += 1
        Loop
        ' A second refresh is needed so the seeded points are drawn.
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()
    End Sub
    ''' <summary>
    ''' Empty click handler.
    ''' </summary>
    Private Sub Pego1_Click(sender As Object, e As EventArgs) Handles Pego1.Click
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub PlotHist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The graphs must be configured before the titles are set, because DisegnaGrafico clears
        ' MainTitle and sets XAxisLabel to "(channels)". Calling it afterwards would wipe the
        ' labels set below.
        DisegnaGrafico(Pego1, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.PointsPlusLine)
        DisegnaGrafico(Pego2, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.PointsPlusLine)
        ' Pego3 uses a plain line while the other two use points plus line.
        DisegnaGrafico(Pego3, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line)
        Pego1.PeString.MainTitle = "Rate History"
        Pego2.PeString.MainTitle = "Lost Events (saturation)"
        Pego3.PeString.MainTitle = "Total Events (integral)"
        Pego1.PeString.YAxisLabel = "(# events)/s"
        Pego2.PeString.YAxisLabel = "(# events)/s"
        Pego3.PeString.YAxisLabel = "# events"
        Pego1.PeString.XAxisLabel = "Time (s)"
        Pego2.PeString.XAxisLabel = "Time (s)"
        Pego3.PeString.XAxisLabel = "Time (s)"
    End Sub
    ''' <summary>
    ''' Each graph receives one pair, with the _0 argument going to CH 1 and the _1 argument to CH
    ''' 2. For example, with newx = 5, PushData(t, 10, 20, 30, 11, 21, 31) gives Pego1 the values 10
    ''' and 11, Pego2 the values 20 and 21, and Pego3 the values 30 and 31, all at x = 5. Afterwards
    ''' newx is 6.
    ''' </summary>
    Public Sub PushData(t As Single, y1_0 As Single, y2_0 As Single, y3_0 As Single, y1_1 As Single, y2_1 As Single, y3_1 As Single)
        ' data1 is refilled for each graph, while erx is filled once and reused for all three.
        Dim data1(1), erx(1) As Single

        data1(0) = y1_0
        data1(1) = y1_1

        erx(0) = newx
        erx(1) = newx

        ' The same pair of PEvsetW calls as in DisegnaGrafico: y values first, then the matching x
        ' values.
        Gigasoft.ProEssentials.Api.PEvsetW(Pego1.PeSpecial.HObject, 3276, data1, 1)
        Gigasoft.ProEssentials.Api.PEvsetW(Pego1.PeSpecial.HObject, 3658, erx, 1)

        data1(0) = y2_0
        data1(1) = y2_1
        Gigasoft.ProEssentials.Api.PEvsetW(Pego2.PeSpecial.HObject, 3276, data1, 1)
        Gigasoft.ProEssentials.Api.PEvsetW(Pego2.PeSpecial.HObject, 3658, erx, 1)

        data1(0) = y3_0
        data1(1) = y3_1
        Gigasoft.ProEssentials.Api.PEvsetW(Pego3.PeSpecial.HObject, 3276, data1, 1)
        Gigasoft.ProEssentials.Api.PEvsetW(Pego3.PeSpecial.HObject, 3658, erx, 1)
        ' Each graph is refreshed and its image rebuilt only after all three have received their
        ' data.
        Pego1.Refresh()
        Pego1.PeFunction.ReinitializeResetImage()
        Pego2.Refresh()
        Pego2.PeFunction.ReinitializeResetImage()
        Pego3.Refresh()
        Pego3.PeFunction.ReinitializeResetImage()
        ' Advanced last so every graph gets the same x for this sample.
        newx += 1
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs)

    End Sub

    Private Sub Pego3_Click(sender As Object, e As EventArgs) Handles Pego3.Click
    End Sub

    Private Sub Pego2_Click(sender As Object, e As EventArgs) Handles Pego2.Click

    End Sub
    ''' <summary>
    ''' A value of 0 allows horizontal zoom only and 1 allows both directions; any other value
    ''' leaves the current zoom mode unchanged.
    ''' </summary>
    Public Sub SetZoomMode(zm As Integer)
        If zm = 0 Then
            Pego1.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
            Pego2.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
            Pego3.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal

        End If
        If zm = 1 Then

            Pego1.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.HorzAndVert
            Pego2.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.HorzAndVert
            Pego3.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.HorzAndVert

        End If
    End Sub
    ''' <summary>
    ''' Only stores the value.
    ''' </summary>
    Public Sub SetVLogLin(loglin As Integer)
        _loglin = loglin
    End Sub

    ''' <summary>
    ''' Undoes any zoom on each graph so its full data range is shown again.
    ''' </summary>
    Public Sub ZoomToFit()
        Pego1.PeFunction.UndoZoom()
        Pego2.PeFunction.UndoZoom()
        Pego3.PeFunction.UndoZoom()
    End Sub
End Class
