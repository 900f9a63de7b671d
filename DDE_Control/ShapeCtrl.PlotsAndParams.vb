' Sets up the ProEssentials scientific graphs and keeps one channel's pulse-shape settings in step
' between this control's editors and the emulator configuration. Every method that touches
' settings first turns Address into a serial number and a channel, then reads or writes
' FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration. LoadCtrlParams copies config
' into the editors, redraws the four custom-shape graphs through replot, and then calls
' UpdateCtrlParams to write everything back and push it to the emulator. The shape_mode handler
' restyles and enables controls for the chosen mode and also ends in UpdateCtrlParams. The
' PreventUpdate flag is the state that stops UpdateCtrlParams from re-entering itself.
Imports Gigasoft.ProEssentials.Enums
Partial Public Class ShapeCtrl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Applies one fixed look and behaviour to a Pesgo graph, then sets its plotting method to
    ''' Gtyle. Several properties are assigned more than once, and the later value wins. For
    ''' example, QuickStyle ends as MediumInset, LineShadows as False, mouse dragging as False and
    ''' Method as Gtyle. Some enum settings are cast from raw integers, so reordering these lines
    ''' can change the result.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, ByVal Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)
        With grafico
            .PeUserInterface.Scrollbar.MouseDraggingX = True
            .PeUserInterface.Scrollbar.MouseDraggingY = True
            .PePlot.Option.BarGlassEffect = False
            .PePlot.Option.AreaGradientStyle = CType(13, PlotGradientStyle)
            .PePlot.Option.AreaBevelStyle = CType(2, BevelStyle)
            .PePlot.Option.SplineGradientStyle = CType(13, PlotGradientStyle)
            .PePlot.Option.SplineBevelStyle = CType(2, SplineBevelStyle)
            .PeConfigure.PrepareImages = True
            .PeData.Subsets = 1
            ' Points must be set before the loop so that indices 0..1023 exist in the X and Y
            ' arrays.
            .PeData.Points = 1024
            Dim i As Integer
            ' Fills the graph with a placeholder decay curve Y = 16384·e^(-0.005·i). At i=0 Y is
            ' 16384, at i=200 it is about 6027, and at i=1023 it is about 98.
            For i = 0 To 1023
                .PeData.X(0, i) = i
                .PeData.Y(0, i) = 16384 * Math.Exp(-0.005 * i)
            Next
            .PePlot.DataShadows = DataShadows.Shadows
            .PeUserInterface.Allow.FocalRect = False
            .PePlot.Method = SGraphPlottingMethod.Line
            .PeGrid.LineControl = GridLineControl.None
            .PeGrid.Style = GridStyle.Dot
            .PeUserInterface.Allow.Zooming = AllowZooming.None
            .PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect
            .PeString.MainTitle = ""
            .PeString.SubTitle = ""
            .PeString.YAxisLabel = ""
            .PeString.XAxisLabel = "(channels)"
            .PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 100, 240)
            .PeLegend.SubsetLineTypes(0) = LineType.ThinSolid
            .PeLegend.SubsetPointTypes(0) = PointType.DotSolid
            .PeLegend.SimplePoint = True
            .PeLegend.SimpleLine = True
            .PeLegend.Style = LegendStyle.OneLine
            .PeGrid.Option.MultiAxisStyle = CType(1, MultiAxisStyle)
            .PeFont.Fixed = True
            .PeColor.BitmapGradientMode = True
            .PeColor.QuickStyle = QuickStyle.DarkInset
            .PePlot.Option.GradientBars = 8
            .PeConfigure.TextShadows = TextShadows.Shadows
            .PeFont.MainTitle.Bold = True
            .PeFont.SubTitle.Bold = True
            .PeFont.Label.Bold = True
            .PePlot.Option.LineShadows = True
            .PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small
            .PeUserInterface.Scrollbar.ScrollingHorzZoom = True
            .PeData.Precision = DataPrecision.OneDecimal
            .PeSpecial.DpiX = 600
            .PeSpecial.DpiY = 600
            .PeConfigure.RenderEngine = CType(4, RenderEngine)
            .PeConfigure.AntiAliasGraphics = True
            .PeConfigure.AntiAliasText = True
            .PeColor.BitmapGradientMode = True
            .PeColor.QuickStyle = QuickStyle.MediumInset
            .PeGrid.LineControl = GridLineControl.Both
            .PeGrid.Option.YAxisLongTicks = False
            .PeGrid.Option.ShowXAxis = CType(3, ShowAxis)
            .PeGrid.Option.ShowYAxis = CType(3, ShowAxis)
            ' Overrides the Line method set above, so the caller's Gtyle is the method that
            ' finally applies.
            .PePlot.Method = Gtyle
            .PeUserInterface.Allow.Zooming = AllowZooming.None
            .PeUserInterface.Scrollbar.ScrollingHorzZoom = False
            .PeUserInterface.Dialog.PlotCustomization = False
            .PeData.SpeedBoost = 10
            .PeGrid.Configure.AutoMinMaxPadding = 1
            .PeData.AutoScaleData = True
            .PePlot.SubsetLineTypes(0) = LineType.ThinSolid
            .PePlot.Option.LineShadows = False
            .PeConfigure.RenderEngine = CType(4, RenderEngine)
            .PeConfigure.AntiAliasGraphics = True
            .PeConfigure.AntiAliasText = True
            .PeAnnotation.Line.TextSize = 80
            .PeAnnotation.Show = True
            .PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect
            .PeUserInterface.Cursor.Mode = Gigasoft.ProEssentials.Enums.CursorMode.NoCursor
            .PeUserInterface.Cursor.PromptTracking = True
            .PeUserInterface.Cursor.PromptStyle = Gigasoft.ProEssentials.Enums.CursorPromptStyle.None
            .PeUserInterface.HotSpot.Data = True
            .PeUserInterface.Cursor.MouseCursorControl = True
            .PeUserInterface.Scrollbar.MouseDraggingX = False
            .PeUserInterface.Scrollbar.MouseDraggingY = False
            .PeUserInterface.Scrollbar.ScrollingHorzZoom = False
            .PePlot.ZoomWindow.Show = False
            ' Data points that hold this value are treated by the chart as null rather than
            ' plotted.
            .PeData.NullDataValue = -1.0E+10
            ' Redraws with all of the settings above, then rebuilds the image so that later resets
            ' return to this configuration.
            .Refresh()
            .PeFunction.ReinitializeResetImage()
        End With
    End Sub
    ''' <summary>
    ''' Redraws Pego1..Pego4 from CustomShape(0)..CustomShape(3) of the current channel. Each graph
    ''' gets one subset whose X is the sample index and whose Y is the stored point value. For
    ''' example, a length of 3 gives X = 0,1,2. A shape whose isValid is False leaves its graph's
    ''' previous data in place, but the graph is still refreshed. A length of 0 runs the loop zero
    ''' times.
    ''' </summary>
    Public Sub replot()
        Dim sn As String, ch As Integer

        ' sn and ch are read after this call, so this call must supply them from the Address
        ' string.
        GetSNandCHFromAddressString(Address, sn, ch)
        If FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(0).isValid Then
            Pego1.PeData.Subsets = 1
            ' The point count comes from length, so points(i) is read for i = 0..length-1. The
            ' points array must hold at least that many entries.
            Pego1.PeData.Points = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(0).length
            For i As Integer = 0 To Pego1.PeData.Points - 1
                Pego1.PeData.X(0, i) = i
                Pego1.PeData.Y(0, i) = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(0).points(i)
            Next
        End If
        Pego1.Refresh()

        If FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1).isValid Then
            Pego2.PeData.Subsets = 1
            Pego2.PeData.Points = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1).length
            For i As Integer = 0 To Pego2.PeData.Points - 1
                Pego2.PeData.X(0, i) = i
                Pego2.PeData.Y(0, i) = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1).points(i)
            Next
        End If
        Pego2.Refresh()

        If FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(2).isValid Then
            Pego3.PeData.Subsets = 1
            Pego3.PeData.Points = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(2).length
            For i As Integer = 0 To Pego3.PeData.Points - 1
                Pego3.PeData.X(0, i) = i
                Pego3.PeData.Y(0, i) = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(2).points(i)
            Next
        End If
        Pego3.Refresh()

        If FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(3).isValid Then
            Pego4.PeData.Subsets = 1
            Pego4.PeData.Points = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(3).length
            For i As Integer = 0 To Pego4.PeData.Points - 1
                Pego4.PeData.X(0, i) = i
                Pego4.PeData.Y(0, i) = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(3).points(i)
            Next
        End If
        Pego4.Refresh()
    End Sub
    ''' <summary>
    ''' Writes every editor value into the channel's ShapeConfiguration, updates the probability
    ''' chart and graphs, then runs the emulator update calls. Setting PreventUpdate makes any
    ''' nested call that arrives while this runs return at once. The flag is cleared only at the end
    ''' with no Try/Finally, so an exception on the way leaves it True and later calls do nothing.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then
            Exit Sub
        End If
        PreventUpdate = True

        Dim sn As String, ch As Integer

        GetSNandCHFromAddressString(Address, sn, ch)

        'Update shape
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeMode = shape_mode.SelectedIndex

        ' The mapping crosses the numbering: CalcEdit2 feeds RiseTime and CalcEdit1 feeds
        ' FallTime. LoadCtrlParams uses the same pairing.
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.RiseTime = CalcEdit2.Value
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.FallTime = CalcEdit1.Value

        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.RisingEdgeEnable = ToggleSwitch1.IsOn
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.RisingEdgeValue = CalcEdit4.Value
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.FallingEdgeEnable = ToggleSwitch2.IsOn
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.FallingEdgeValue = CalcEdit6.Value
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.CornerIndex = CalcEdit3.Value


        ' One probability per custom shape, index 0..3, taken from Prob0..Prob3.
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(0).Probability = Prob0.Value
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1).Probability = Prob1.Value
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(2).Probability = Prob2.Value
        FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(3).Probability = Prob3.Value

        ' Mirrors the four probabilities into points 0..3 of series 0, so that series must already
        ' have at least four points. RefreshData makes the chart pick up the new values before it
        ' is repainted.
        ChartControl1.Series(0).Points(0).Values(0) = Prob0.Value
        ChartControl1.Series(0).Points(1).Values(0) = Prob1.Value
        ChartControl1.Series(0).Points(2).Values(0) = Prob2.Value
        ChartControl1.Series(0).Points(3).Values(0) = Prob3.Value
        ChartControl1.RefreshData()
        ChartControl1.Refresh()


        ' Redraws the shape graphs after the config fields are written, so the graphs match the
        ' current custom shapes.
        replot()


        ' These calls come only after every config field above has been written, so each one runs
        ' against the new values. They keep this order: Update_Shape, ProbCalculation(0),
        ' Update_Shape_Custom, Update_Generals.
        FindEmulatorBySN(sn).Update_Shape(ch)
        ProbCalculation(0)

        FindEmulatorBySN(sn).Update_Shape_Custom(ch)
        FindEmulatorBySN(sn).Update_Generals(ch)

        PreventUpdate = False

    End Sub

    ''' <summary>
    ''' Copies the channel's stored shape settings into the editors and the probability chart,
    ''' redraws the graphs and trackbars, and then calls UpdateCtrlParams. That last call writes the
    ''' same values back and runs the emulator update calls.
    ''' </summary>
    Private Sub LoadCtrlParams()
        Dim sn As String, ch As Integer

        GetSNandCHFromAddressString(Address, sn, ch)

        'Update shape

        shape_mode.SelectedIndex = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeMode

        CalcEdit2.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.RiseTime
        CalcEdit1.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.FallTime

        ToggleSwitch1.IsOn = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.RisingEdgeEnable
        CalcEdit4.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.RisingEdgeValue
        ToggleSwitch2.IsOn = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.FallingEdgeEnable
        CalcEdit6.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.ShapeInterpolator.FallingEdgeValue

        Prob0.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(0).Probability
        Prob1.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1).Probability
        Prob2.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(2).Probability
        Prob3.Value = FindEmulatorBySN(sn).cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(3).Probability

        ChartControl1.Series(0).Points(0).Values(0) = Prob0.Value
        ChartControl1.Series(0).Points(1).Values(0) = Prob1.Value
        ChartControl1.Series(0).Points(2).Values(0) = Prob2.Value
        ChartControl1.Series(0).Points(3).Values(0) = Prob3.Value
        ChartControl1.RefreshData()
        ChartControl1.Refresh()

        replot()
        updateTrackbars(sn)
        ' PreventUpdate is not set here, so this call runs in full, unless an UpdateCtrlParams
        ' call that is still in progress has left the flag True.
        UpdateCtrlParams()

        ' Both edits end with a transparent background, whatever the calls above left on them.
        CalcEdit1.BackColor = Color.Transparent
        CalcEdit2.BackColor = Color.Transparent
    End Sub

    Private Sub LabelControl1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelControl1.Click

    End Sub

    Private Sub ShapeCtrl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub TabledControl1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TabledControl1.Click

    End Sub

    ''' <summary>
    ''' Restyles and enables the editors for the selected shape mode, then pushes the settings.
    ''' Every header and label is first reset to regular 8.25 black, and then only the mode's own
    ''' items are made bold violet. For example, index 3 shows the warning, disables the trackbars
    ''' and time edits, enables SimpleButton5 and SimpleButton7, and enables only tab 1 with Prob0
    ''' locked.
    ''' </summary>
    Private Sub shape_mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles shape_mode.SelectedIndexChanged
        LabelControl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        LabelControl2.ForeColor = System.Drawing.Color.Black
        LabelControl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        LabelControl3.ForeColor = System.Drawing.Color.Black

        XtraTabPage1.Appearance.Header.ForeColor = Color.Black
        XtraTabPage2.Appearance.Header.ForeColor = Color.Black
        XtraTabPage3.Appearance.Header.ForeColor = Color.Black
        XtraTabPage4.Appearance.Header.ForeColor = Color.Black


        XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        XtraTabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        XtraTabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        ' Covers indices 0, 1 and 2. An index of -1, meaning no selection, gets no highlight,
        ' hides the warning, enables the time editors and disables every tab page.
        If shape_mode.SelectedIndex = 0 Or shape_mode.SelectedIndex = 1 Or shape_mode.SelectedIndex = 2 Then
            LabelControl2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LabelControl2.ForeColor = System.Drawing.Color.Violet
            LabelControl3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LabelControl3.ForeColor = System.Drawing.Color.Violet

        End If

        ' Shown for every mode from 2 up.
        If shape_mode.SelectedIndex > 1 Then
            OverWarning.Visible = True
            OverWarning.Text = "Use 0 ns rise time to obtain the instruments minimum risetime"
            OverWarning.BackColor = Color.LightGoldenrodYellow
        Else
            OverWarning.Visible = False
        End If

        ' From mode 3 up, the rise and fall editors and trackbars are disabled and the two buttons
        ' are enabled. Below that, all four tab pages and both buttons are turned off.
        If shape_mode.SelectedIndex > 2 Then

            TrackBarControl1.Enabled = False
            TrackBarControl2.Enabled = False
            CalcEdit1.Enabled = False
            CalcEdit2.Enabled = False
            SimpleButton5.Enabled = True
            SimpleButton7.Enabled = True
        Else
            TrackBarControl1.Enabled = True
            TrackBarControl2.Enabled = True
            CalcEdit1.Enabled = True
            CalcEdit2.Enabled = True

            XtraTabPage1.PageEnabled = False
            XtraTabPage2.PageEnabled = False
            XtraTabPage3.PageEnabled = False
            XtraTabPage4.PageEnabled = False
            SimpleButton5.Enabled = False
            SimpleButton7.Enabled = False
        End If

        ' Presets for mode 2. Because of the CalcEdit pairing, this gives FallTime 0.5 and
        ' RiseTime 0.001 when UpdateCtrlParams runs below.
        If shape_mode.SelectedIndex = 2 Then
            CalcEdit1.Value = 0.5D
            CalcEdit2.Value = 0.001D
        End If
        ' Mode 3 uses only the first custom shape, so only tab 1 is enabled and its probability
        ' editor is locked.
        If shape_mode.SelectedIndex = 3 Then

            XtraTabPage1.Appearance.Header.ForeColor = Color.Violet

            XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)

            XtraTabPage1.PageEnabled = True
            XtraTabPage2.PageEnabled = False
            XtraTabPage3.PageEnabled = False
            XtraTabPage4.PageEnabled = False

            Prob0t.Enabled = False
            Prob0.Enabled = False
        End If
        ' Mode 4 enables all four custom-shape tabs and unlocks Prob0, so the four probabilities
        ' can be edited.
        If shape_mode.SelectedIndex = 4 Then

            XtraTabPage1.Appearance.Header.ForeColor = Color.Violet
            XtraTabPage2.Appearance.Header.ForeColor = Color.Violet
            XtraTabPage3.Appearance.Header.ForeColor = Color.Violet
            XtraTabPage4.Appearance.Header.ForeColor = Color.Violet

            XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XtraTabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XtraTabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)

            Prob0t.Enabled = True
            Prob0.Enabled = True
            XtraTabPage1.PageEnabled = True
            XtraTabPage2.PageEnabled = True
            XtraTabPage3.PageEnabled = True
            XtraTabPage4.PageEnabled = True
        End If


        ' Mode 5 enables the same tabs as mode 4 and also highlights the two labels. Indices above
        ' 5 match none of these blocks, so the tab pages keep whatever enabled state they already
        ' had.
        If shape_mode.SelectedIndex = 5 Then


            XtraTabPage1.Appearance.Header.ForeColor = Color.Violet
            XtraTabPage2.Appearance.Header.ForeColor = Color.Violet
            XtraTabPage3.Appearance.Header.ForeColor = Color.Violet
            XtraTabPage4.Appearance.Header.ForeColor = Color.Violet


            XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XtraTabPage2.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XtraTabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            XtraTabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)

            LabelControl2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LabelControl2.ForeColor = System.Drawing.Color.Violet
            LabelControl3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
            LabelControl3.ForeColor = System.Drawing.Color.Violet

            Prob0t.Enabled = True
            Prob0.Enabled = True
            XtraTabPage1.PageEnabled = True
            XtraTabPage2.PageEnabled = True
            XtraTabPage3.PageEnabled = True
            XtraTabPage4.PageEnabled = True
        End If


        ' The trackbars are refreshed for the channel's emulator before the new mode and values
        ' are written back by UpdateCtrlParams.
        Dim sn As String, ch As Integer

        GetSNandCHFromAddressString(Address, sn, ch)
        updateTrackbars(sn)


        UpdateCtrlParams()

        ' Both edits end with a transparent background after the update above.
        CalcEdit1.BackColor = Color.Transparent
        CalcEdit2.BackColor = Color.Transparent

    End Sub
End Class
