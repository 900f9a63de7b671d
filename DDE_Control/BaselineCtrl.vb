' This control edits the baseline settings of one emulator channel and plots that channel's
' 4096-point baseline curve. The constructor fills the drift-mode list and sets up the chart. It
' then loads the stored settings while PreventUpdate is True, so the change events raised during
' loading do not write back. Afterwards, each editor handler clamps or converts its value, mirrors
' it into the linked controls (raw LSB box, volts box, track bar) and calls UpdateCtrlParams.
' UpdateCtrlParams writes every field into the configuration, rebuilds a linear ramp when needed,
' pushes the result to the emulator and replots.
Imports DevExpress.XtraEditors

Public Class BaselineCtrl
    ''' <summary>
    ''' Set True while a numeric editor's handler moves a track bar. The track bar's own handler
    ''' then returns at once instead of writing its position back into the numeric editor.
    ''' </summary>
    Private BARDisabled As Boolean = False
    ''' <summary>
    ''' Starts True so the change events fired by SelectedIndex = 0 and LoadCtrlParams in the
    ''' constructor cannot overwrite the stored configuration with the editors' default values. The
    ''' constructor clears it only after loading.
    ''' </summary>
    Private PreventUpdate As Boolean = True

    ''' <summary>
    ''' Parsed on every use by GetSNandCHFromAddressString into a serial number and channel index;
    ''' the emulator is looked up again each time instead of being cached.
    ''' </summary>
    Public Address As String

    Sub New(addr As String)
        ' Assigned first because LoadCtrlParams and every handler resolve the emulator and channel
        ' from it.
        Address = addr
        InitializeComponent()
        ' The item order is significant: the selected index is stored directly as
        ' BaselineDriftMode, and the code tests index 1 for the linear ramp and index 2 to lock
        ' the limit editors.
        drift_mode.Items.Add("Disabled")
        drift_mode.Items.Add("Linear Drift")
        drift_mode.Items.Add("User Defined")
        ' This raises drift_mode_SelectedIndexChanged; UpdateCtrlParams returns early because of
        ' PreventUpdate, but the control enabling for mode 0 still runs.
        drift_mode.SelectedIndex = 0
        ' The chart must be configured before LoadCtrlParams, because that ends in replot, which
        ' writes into the 4096 points allocated here.
        DisegnaGrafico(Pego1, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line)
        LoadCtrlParams()
        ' From here on, every editor change is written through to the emulator configuration.
        PreventUpdate = False
    End Sub

    ''' <summary>
    ''' Copies the X/Y of each stored baseline node into subset 0 of the chart. The loop bound comes
    ''' from the node array, so chart points past its length keep their previous values. Any
    ''' exception is swallowed, leaving the points copied so far in place, and the chart is
    ''' refreshed either way.
    ''' </summary>
    Public Sub replot()
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)
        Try
            For ind = 0 To Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f.Length - 1 Step 1
                Pego1.PeData.X(0, ind) = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f(ind).X
                Pego1.PeData.Y(0, ind) = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f(ind).Y
            Next

        Catch ex As Exception

        End Try
        Pego1.Refresh()
        Pego1.PeFunction.ReinitializeResetImage()
    End Sub

    ''' <summary>
    ''' Writes all five editor values into the channel's BaselineConfiguration: drift mode, lower
    ''' limit (CalcEdit2), upper limit (CalcEdit1), slow interpolator (CalcEdit5) and fast
    ''' interpolator (CalcEdit7). It then refreshes the emulator and the plot. Several handlers call
    ''' it more than once per edit through chained events.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then Exit Sub
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineDriftMode = drift_mode.SelectedIndex
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.DriftLimits.min = CalcEdit2.Value
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.DriftLimits.max = CalcEdit1.Value
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.SlowInterpolator = CalcEdit5.Value
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.FastInterpolator = CalcEdit7.Value
        ' Linear Drift overwrites all 4096 nodes with a straight ramp from the lower limit.
        ' Example: min 1000 and max 5096 give intrv = 4096 / 4096 = 1, so node ind gets Y = 1000 +
        ' ind and node 4095 gets 5095. The divisor is 4096, not 4095.
        If (drift_mode.SelectedIndex = 1) Then
            Dim minvl As Double = CalcEdit2.Value
            Dim intrv As Double = (CalcEdit1.Value - CalcEdit2.Value) / (4096 - 0)
            For ind = 0 To 4095 Step 1
                ' Requires BaselineNodes.f to hold at least 4096 entries; every node's speed is
                ' reset to 0.
                Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f(ind).X = ind
                Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f(ind).Y = ((ind - 0) * intrv + minvl)
                Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes.f(ind).speed = 0
            Next
            ' The ramp changes node data, so the point update is used; the other modes only
            ' refresh the baseline settings.
            Globals.FindEmulatorBySN(sn).Update_BaselinePoints(ch)
        Else
            Globals.FindEmulatorBySN(sn).Update_Baseline(ch)
        End If
        replot()
    End Sub

    ''' <summary>
    ''' Copies the stored settings into the editors. Each assignment raises that editor's handler,
    ''' which clamps the value and syncs the linked volts box and track bar, but its
    ''' UpdateCtrlParams call returns early while PreventUpdate is True.
    ''' </summary>
    Private Sub LoadCtrlParams()
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)
        ' The stored mode is used directly as a list index, so it must be 0, 1 or 2.
        drift_mode.SelectedIndex = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineDriftMode
        CalcEdit2.Value = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.DriftLimits.min
        CalcEdit1.Value = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.DriftLimits.max
        CalcEdit5.Value = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.SlowInterpolator
        CalcEdit7.Value = Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.FastInterpolator
        replot()
    End Sub

    ''' <summary>
    ''' Configures the chart as one subset of 4096 points with X = 0 to 4095. Several properties are
    ''' assigned more than once, and the last assignment wins. For example, QuickStyle ends as
    ''' MediumInset, grid lines as Both, mouse dragging off and zooming off.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)

        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True
        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = Gigasoft.ProEssentials.Enums.PlotGradientStyle.Rectangular1
        grafico.PePlot.Option.AreaBevelStyle = Gigasoft.ProEssentials.Enums.BevelStyle.Raised
        grafico.PePlot.Option.SplineGradientStyle = Gigasoft.ProEssentials.Enums.PlotGradientStyle.Rectangular1
        grafico.PePlot.Option.SplineBevelStyle = Gigasoft.ProEssentials.Enums.SplineBevelStyle.Raised

        grafico.PeConfigure.PrepareImages = True
        grafico.PeData.Subsets = 1
        grafico.PeData.Points = 4096
        ' Placeholder curve shown until replot runs: Y = ind * 10 up to ind 799 (Y = 7990), then
        ' 0.
        For ind = 0 To 4095 Step 1
            grafico.PeData.X(0, ind) = ind
            If ind < 800 Then
                grafico.PeData.Y(0, ind) = ind * 10
            Else
                grafico.PeData.Y(0, ind) = 0
            End If
        Next

        grafico.PePlot.DataShadows = Gigasoft.ProEssentials.Enums.DataShadows.Shadows
        grafico.PeUserInterface.Allow.FocalRect = False
        grafico.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.None
        grafico.PeGrid.Style = Gigasoft.ProEssentials.Enums.GridStyle.LinesDot
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.None

        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.Rubberband
        grafico.PeString.MainTitle = ""
        grafico.PeString.SubTitle = ""
        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(channels)"


        grafico.PeColor.SubsetColors(0) = System.Drawing.Color.FromArgb(255, 0, 100, 240)
        grafico.PeLegend.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid

        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = Gigasoft.ProEssentials.Enums.LegendStyle.Classic


        grafico.PeGrid.Option.MultiAxisStyle = Gigasoft.ProEssentials.Enums.MultiAxisStyle.MultipleAxes
        grafico.PeFont.Fixed = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.DarkInset
        grafico.PePlot.Option.GradientBars = 8


        grafico.PeConfigure.TextShadows = Gigasoft.ProEssentials.Enums.TextShadows.Drop
        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True


        grafico.PePlot.Option.LineShadows = True


        grafico.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small


        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True


        grafico.PeData.Precision = Gigasoft.ProEssentials.Enums.DataPrecision.OneDecimal

        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600

        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Hybrid
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True


        grafico.PeColor.BitmapGradientMode = True
        ' Overrides the DarkInset style set earlier in this method.
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumInset


        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
        grafico.PeGrid.Option.YAxisLongTicks = False

        grafico.PeGrid.Option.ShowXAxis = Gigasoft.ProEssentials.Enums.ShowAxis.EachSubset
        grafico.PeGrid.Option.ShowYAxis = Gigasoft.ProEssentials.Enums.ShowAxis.EachSubset


        ' Overrides the Line method set earlier with the caller's choice; the constructor passes
        ' Line.
        grafico.PePlot.Method = Gtyle
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.None


        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False
        grafico.PeUserInterface.Dialog.PlotCustomization = False


        grafico.PeData.SpeedBoost = 10
        grafico.PeGrid.Configure.AutoMinMaxPadding = 1

        grafico.PeData.AutoScaleData = True

        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PePlot.Option.LineShadows = False
        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Hybrid
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True


        grafico.PeAnnotation.Line.TextSize = 80

        grafico.PeAnnotation.Show = True


        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.Rubberband

        grafico.PeUserInterface.Cursor.Mode = Gigasoft.ProEssentials.Enums.CursorMode.NoCursor

        grafico.PeUserInterface.Cursor.PromptTracking = True

        grafico.PeUserInterface.Cursor.PromptStyle = Gigasoft.ProEssentials.Enums.CursorPromptStyle.None

        grafico.PeUserInterface.HotSpot.Data = True

        grafico.PeUserInterface.Cursor.MouseCursorControl = True



        ' Final state: the dragging enabled at the top of this method is turned off here.
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False

        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False
        grafico.PePlot.ZoomWindow.Show = False
        ' Chart points equal to this value are treated as missing and not drawn.
        grafico.PeData.NullDataValue = -1.0E+10
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()
    End Sub

    Private Sub BaselineCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Pego1_Click(sender As Object, e As EventArgs) Handles Pego1.Click

    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    ''' <summary>
    ''' Writes the new mode first, then sets which controls are usable. User Defined (2) locks both
    ''' limits in all three forms (track bar, volts, LSB), since the curve comes from the node
    ''' editor. Linear Drift (1) locks the node editor button and the fast interpolator controls.
    ''' Disabled (0) leaves everything enabled.
    ''' </summary>
    Private Sub drift_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drift_mode.SelectedIndexChanged
        UpdateCtrlParams()
        If drift_mode.SelectedIndex = 2 Then
            TrackBarControl1.Enabled = False
            CalcEdit4.Enabled = False
            CalcEdit2.Enabled = False
            TrackBarControl2.Enabled = False
            CalcEdit3.Enabled = False
            CalcEdit1.Enabled = False
        Else
            TrackBarControl1.Enabled = True
            CalcEdit4.Enabled = True
            CalcEdit2.Enabled = True
            TrackBarControl2.Enabled = True
            CalcEdit3.Enabled = True
            CalcEdit1.Enabled = True
        End If

        If drift_mode.SelectedIndex = 1 Then
            SimpleButton7.Enabled = False
            TrackBarControl4.Enabled = False
            CalcEdit7.Enabled = False
        Else
            SimpleButton7.Enabled = True
            TrackBarControl4.Enabled = True
            CalcEdit7.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the node editor modally on the channel's configuration. Any result other than OK
    ''' disposes it and leaves the configuration unchanged. On OK, newBl and newBlk must be read
    ''' before Dispose; they replace the stored nodes and key nodes, and the curve is replotted
    ''' before the points are pushed to the emulator.
    ''' </summary>
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)
        Dim baseline_window As BaselineEditor = New BaselineEditor(Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration, Address)
        If baseline_window.ShowDialog() <> DialogResult.OK Then
            baseline_window.Dispose()
            Exit Sub
        End If
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineNodes = baseline_window.newBl
        Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).BaselineConfiguration.BaselineKeyNodes = baseline_window.newBlk
        baseline_window.Dispose()

        replot()
        Globals.FindEmulatorBySN(sn).Update_BaselinePoints(ch)
    End Sub


    ''' <summary>
    ''' Lower limit in LSB. If clamping changes the value, assigning it raises this handler again;
    ''' the second pass clamps to the same value and stops.
    ''' </summary>
    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)


        CalcEdit2.Value = Globals.FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_BASELINE_ARANGE, CalcEdit2.Value)
        ' Shows the limit in volts to four decimals. Setting CalcEdit4 raises its handler, which
        ' converts back to a whole LSB value in CalcEdit2.
        CalcEdit4.Value = Math.Round(Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.LSBToV(CalcEdit2.Value), 4)
        BARDisabled = True
        ' The track bar spans LSB 0 to 16383 over its own Minimum to Maximum; BARDisabled stops
        ' its handler from rewriting CalcEdit2 from the scaled position.
        TrackBarControl1.Value = Globals.LSBToTrackBar(CalcEdit2.Value, 0, 16383, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        BARDisabled = False

        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        If BARDisabled = True Then Exit Sub

        ' Maps the track position back to LSB 0 to 16383. Setting CalcEdit2 runs its clamp and
        ' volts sync before UpdateCtrlParams runs again here.
        CalcEdit2.Value = Globals.TrackBarToLSB(TrackBarControl1.Value, 0, 16383, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)

        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl2_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl2.EditValueChanged
        If BARDisabled = True Then Exit Sub

        ' Same mapping as TrackBarControl1, but for the upper limit in CalcEdit1.
        CalcEdit1.Value = Globals.TrackBarToLSB(TrackBarControl2.Value, 0, 16383, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)

        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)

        ' Upper limit in LSB, clamped against the same capability range as the lower limit; the
        ' volts box and track bar are then synced as for CalcEdit2.
        CalcEdit1.Value = Globals.FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_BASELINE_ARANGE, CalcEdit1.Value)
        CalcEdit3.Value = Math.Round(Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.LSBToV(CalcEdit1.Value), 4)
        BARDisabled = True
        TrackBarControl2.Value = Globals.LSBToTrackBar(CalcEdit1.Value, 0, 16383, TrackBarControl2.Properties.Minimum, TrackBarControl2.Properties.Maximum)
        BARDisabled = False

        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)


        ' Volts to LSB, rounded to a whole number. The assignment raises CalcEdit2's handler,
        ' which clamps the value and repositions the track bar.
        CalcEdit2.Value = Math.Round(Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.VToLSB(CalcEdit4.Value), 0)

        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)

        ' Volts to whole LSB for the upper limit; CalcEdit1's handler then clamps it and
        ' repositions TrackBarControl2.
        CalcEdit1.Value = Math.Round(Globals.FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.VToLSB(CalcEdit3.Value), 0)

        UpdateCtrlParams()
    End Sub


    Private Sub TrackBarControl3_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl3.EditValueChanged
        If BARDisabled = True Then Exit Sub
        ' The slow interpolator track bar spans 0 to 102 over its Minimum to Maximum.
        CalcEdit5.Value = Globals.TrackBarToLSB(TrackBarControl3.Value, 0, 102, TrackBarControl3.Properties.Minimum, TrackBarControl3.Properties.Maximum)

        UpdateCtrlParams()
    End Sub

    Private Sub TrackBarControl4_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl4.EditValueChanged
        If BARDisabled = True Then Exit Sub
        ' The fast interpolator track bar spans 0 to 10 over its Minimum to Maximum.
        CalcEdit7.Value = Globals.TrackBarToLSB(TrackBarControl4.Value, 0, 10, TrackBarControl4.Properties.Minimum, TrackBarControl4.Properties.Maximum)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit5.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)
        ' BARDisabled is raised before clamping here, so the track bar update below cannot feed
        ' back into CalcEdit5.
        BARDisabled = True
        CalcEdit5.Value = Globals.FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_BASELINE_SLOW, CalcEdit5.Value)
        TrackBarControl3.Value = Globals.LSBToTrackBar(CalcEdit5.Value, 0, 102, TrackBarControl3.Properties.Minimum, TrackBarControl3.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit7.EditValueChanged
        Dim sn As String
        Dim ch As Integer
        Globals.GetSNandCHFromAddressString(Address, sn, ch)
        BARDisabled = True
        ' Clamped against the fast-interpolator capability range before the track bar is
        ' repositioned on its 0 to 10 scale.
        CalcEdit7.Value = Globals.FindEmulatorBySN(sn).CB_ClampToRange(RalreRel.Capabilities.PARAM_BASELINE_FAST, CalcEdit7.Value)
        TrackBarControl4.Value = Globals.LSBToTrackBar(CalcEdit7.Value, 0, 10, TrackBarControl4.Properties.Minimum, TrackBarControl4.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles LabelControl1.Click

    End Sub
End Class
