' Shows and edits the noise settings of one emulator channel, identified by splitting Address into
' a serial number and a channel index on every use. The constructor sets up the chart, fills the
' choice lists, copies the stored configuration into the editors through LoadCtrlParams, and greys
' out shot or interference editors the emulator does not report as supported. Each editor's change
' handler clamps its value, mirrors amplitudes between an LSB editor and a volt editor, and then
' calls UpdateCtrlParams. That method writes every editor back into the channel's
' NoiseConfiguration and pushes it to the emulator. An imported interference sequence is stored
' separately and drawn by Replot.
Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums

Public Class NoiseCtrl
    Private BARDisabled As Boolean = False

    'prevent snowball effect
    Private PreventUpdate As Boolean = True

    ''' <summary>
    ''' Parsed by GetSNandCHFromAddressString in every method, so changing it sends later edits to
    ''' whichever emulator and channel it names.
    ''' </summary>
    Public Address As String

    ''' <summary>
    ''' The order matters. The chart and the choice lists must exist before LoadCtrlParams assigns
    ''' SelectedIndex values and calls Replot, and Address must be set before anything parses it.
    ''' </summary>
    Public Sub New(ByVal addr As String)

        Address = addr
        ' Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        DisegnaGrafico(Pego1, SGraphPlottingMethod.Line)
        ' Item order fixes the stored code: TimeDistribution is saved as SelectedIndex, so
        ' Periodic is 0 and Random is 1.
        interf_time.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Periodic"))
        interf_time.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Random"))
        interf_time.EditValue = 0


        ' As with interf_time, AmplitudeDistribution is saved as SelectedIndex: Costant is 0 and
        ' Random is 1.
        interf_magnitude.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Costant"))
        interf_magnitude.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Random"))
        interf_magnitude.EditValue = 0

        'fill combobox
        freq_f.Items.Clear()
        ' The flicker setting stores the list position, not a frequency, so inserting or
        ' reordering entries changes what saved indices mean; for example, index 2 is "1 KHz".
        freq_f.Items.Add("100 Hz")
        freq_f.Items.Add("500 Hz")
        freq_f.Items.Add("1 KHz")
        freq_f.Items.Add("5 KHz")
        freq_f.Items.Add("10 KHz")
        freq_f.Items.Add("50 KHz")
        freq_f.Items.Add("100 KHz")
        ' Only seven items exist at this point, so Count - 1 is 6 and "100 KHz" becomes the
        ' default. The two entries added afterwards do not move it, and LoadCtrlParams then
        ' replaces it with the stored index.
        freq_f.SelectedIndex = freq_f.Items.Count - 1
        freq_f.Items.Add("500 KHz")
        freq_f.Items.Add("1 MHz")

        'load values
        LoadCtrlParams()

        ' mySN and myCH are filled by the parse call; myCH is only parsed here, because the
        ' capability checks depend on the emulator alone.
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        ' Disables the shot-noise switch, its volt and LSB amplitude editors, and its probability
        ' editor when the emulator lacks that feature. Their loaded values stay visible but cannot
        ' be edited.
        If Not FindEmulatorBySN(mySN).CB_VerifySupported(RalreRel.Capabilities.FEAT_NOISE_SHOT) Then

            ToggleSwitch5.Enabled = False
            CalcEdit9.Enabled = False
            CalcEdit10.Enabled = False
            CalcEdit12.Enabled = False
        End If

        ' Disables the interference switch, both distribution choices, the period editor and the
        ' import button together when the emulator lacks the interference feature.
        If Not FindEmulatorBySN(mySN).CB_VerifySupported(RalreRel.Capabilities.FEAT_NOISE_INTERF) Then
            ToggleSwitch6.Enabled = False
            interf_time.Enabled = False
            CalcEdit11.Enabled = False
            interf_magnitude.Enabled = False
            SimpleButton7.Enabled = False

        End If

        ' From here on, every editor change is written through to the configuration and the
        ' emulator.
        PreventUpdate = False


    End Sub


    ''' <summary>
    ''' Copies all editors into the configuration, not just the one that changed, and then sends the
    ''' channel's noise settings with Update_Noise. Volt editors are never stored, only their LSB
    ''' partners. The loaded interference sequence is not touched here; SimpleButton7 sends that
    ''' one.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then Return

        Dim mySN As String
        Dim myCH As Integer
        Globals.GetSNandCHFromAddressString(Address, mySN, myCH)

        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.WhiteNoise.Enable = ToggleSwitch1.IsOn
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.WhiteNoise.Amplitude = CalcEdit2.Value
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomNoise.Enable = ToggleSwitch2.IsOn
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomNoise.Amplitude = CalcEdit6.Value
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.FlikerNoise.Enable = ToggleSwitch3.IsOn
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.FlikerNoise.Amplitude = CalcEdit4.Value
        ' Stores the combo position, for example 6 for "100 KHz".
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.FlikerNoise.param1 = freq_f.SelectedIndex

        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomWalk.Enable = ToggleSwitch4.IsOn
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomWalk.Amplitude = CalcEdit8.Value

        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.ShotNoise.Enable = ToggleSwitch5.IsOn
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.ShotNoise.Amplitude = CalcEdit10.Value
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.ShotNoise.param1 = CalcEdit12.Value

        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.Enable = ToggleSwitch6.IsOn
        ' SelectedIndex of the radio group is 0 or 1, following the item order set in the
        ' constructor.
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.TimeDistribution = interf_time.SelectedIndex
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.TimePeriod = CalcEdit11.Value
        FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.AmplitudeDistribution = interf_magnitude.SelectedIndex

        FindEmulatorBySN(mySN).Update_Noise(myCH)

    End Sub
    ''' <summary>
    ''' Reverse of UpdateCtrlParams, run only from the constructor. Setting each editor raises its
    ''' change handler, which clamps the value and fills the paired volt editor, but the write-back
    ''' is skipped because PreventUpdate is still True.
    ''' </summary>
    Private Sub LoadCtrlParams()

        Dim mySN As String
        Dim myCH As Integer
        Globals.GetSNandCHFromAddressString(Address, mySN, myCH)

        ToggleSwitch1.IsOn = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.WhiteNoise.Enable
        CalcEdit2.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.WhiteNoise.Amplitude
        ToggleSwitch2.IsOn = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomNoise.Enable
        CalcEdit6.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomNoise.Amplitude
        ToggleSwitch3.IsOn = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.FlikerNoise.Enable
        CalcEdit4.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.FlikerNoise.Amplitude

        ' Must run after freq_f is filled, because the stored index selects one of the nine
        ' entries.
        freq_f.SelectedIndex = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.FlikerNoise.param1

        ToggleSwitch4.IsOn = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomWalk.Enable
        CalcEdit8.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.RandomWalk.Amplitude
        ToggleSwitch5.IsOn = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.ShotNoise.Enable
        CalcEdit10.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.ShotNoise.Amplitude
        CalcEdit12.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.ShotNoise.param1
        ToggleSwitch6.IsOn = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.Enable
        interf_time.SelectedIndex = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.TimeDistribution
        CalcEdit11.Value = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.TimePeriod
        interf_magnitude.SelectedIndex = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.AmplitudeDistribution

        ' Draws the stored interference sequence, if there is one, over the placeholder curve.
        Replot()
    End Sub


    ''' <summary>
    ''' Replaces the chart data with the loaded interference samples, using sample index as X, only
    ''' when the stored sequence is marked valid. Otherwise the chart keeps its previous data, which
    ''' after construction is the placeholder curve from DisegnaGrafico.
    ''' </summary>
    Public Sub Replot()
        Dim mySN As String
        Dim myCH As Integer
        Globals.GetSNandCHFromAddressString(Address, mySN, myCH)

        If FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.LoadedInterference.isValid = True Then
            Pego1.PeData.Subsets = 1
            ' The point count follows the sequence length, so the loop below covers indices 0 to
            ' length − 1; a length of 0 leaves the loop body unrun.
            Pego1.PeData.Points = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.LoadedInterference.length
            For i = 0 To Pego1.PeData.Points - 1
                Pego1.PeData.X(0, i) = i
                Pego1.PeData.Y(0, i) = FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.LoadedInterference.P(i)

            Next

        End If
        ' Refresh runs in both cases, so an invalid sequence simply redraws the existing data.
        Pego1.Refresh()

    End Sub

    ''' <summary>
    ''' Configures the given ProEssentials chart and fills it with a 1024-point placeholder. Several
    ''' properties are assigned twice, and the later assignment is the one in effect: QuickStyle
    ''' ends as MediumInset, grid lines as Both, line shadows and mouse dragging as off, and the
    ''' plotting method as Gtyle rather than the Line set earlier.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, ByVal Gtyle As SGraphPlottingMethod)
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True

        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = Enums.PlotGradientStyle.ColorDepth
        grafico.PePlot.Option.AreaBevelStyle = Enums.BevelStyle.SoftRound
        grafico.PePlot.Option.SplineGradientStyle = Enums.PlotGradientStyle.ColorDepth
        grafico.PePlot.Option.SplineBevelStyle = Enums.SplineBevelStyle.SmoothFade

        grafico.PeConfigure.PrepareImages = True

        'Set the Subset Data


        grafico.PeData.Subsets = 1
        ' Matches the loop bounds 0 to 1023 below; a different count would leave points unset or
        ' index past the end.
        grafico.PeData.Points = 1024

        For i = 0 To 1023
            grafico.PeData.X(0, i) = i
            ' A sin(x)/x shape centred on point 512. For example, i = 532 gives 16384·sin(1)/π ≈
            ' 4389. At point 512 the curve takes its limit value, 16384/π.
            If i = 512 Then
                grafico.PeData.Y(0, i) = 16384 / Math.PI
            Else
                grafico.PeData.Y(0, i) = 16384 * Math.Sin((i - 512) * 0.05) / (0.05 * Math.PI * (i - 512))
            End If
        Next


        grafico.PePlot.DataShadows = Enums.DataShadows.Shadows
        grafico.PeUserInterface.Allow.FocalRect = False
        grafico.PePlot.Method = SGraphPlottingMethod.Line

        grafico.PeGrid.LineControl = Enums.GridLineControl.None
        grafico.PeGrid.Style = Enums.GridStyle.Dot
        grafico.PeUserInterface.Allow.Zooming = Enums.AllowZooming.None
        grafico.PeUserInterface.Allow.ZoomStyle = Enums.ZoomStyle.FramedRect

        'Set the text strings
        grafico.PeString.MainTitle = ""
        grafico.PeString.SubTitle = ""
        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(channels)"

        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 100, 240)

        grafico.PeLegend.SubsetLineTypes(0) = Enums.LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = Enums.PointType.DotSolid
        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = Enums.LegendStyle.OneLine


        grafico.PeGrid.Option.MultiAxisStyle = Enums.MultiAxisStyle.GroupAllAxes

        grafico.PeFont.Fixed = True
        grafico.PeColor.BitmapGradientMode = True

        grafico.PeColor.QuickStyle = Enums.QuickStyle.DarkInset

        grafico.PePlot.Option.GradientBars = 8

        grafico.PeConfigure.TextShadows = Enums.TextShadows.ShadowedText

        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True
        grafico.PePlot.Option.LineShadows = True
        grafico.PeFont.FontSize = Enums.FontSize.Small
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PeData.Precision = Enums.DataPrecision.OneDecimal

        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600

        grafico.PeConfigure.RenderEngine = Enums.RenderEngine.GdiPlus
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Enums.QuickStyle.MediumInset

        grafico.PeGrid.LineControl = Enums.GridLineControl.Both
        grafico.PeGrid.Option.YAxisLongTicks = False
        grafico.PeGrid.Option.ShowXAxis = Enums.ShowAxis.Empty
        grafico.PeGrid.Option.ShowYAxis = Enums.ShowAxis.Empty


        ' Overrides the Line method assigned above with the caller's choice; the constructor
        ' passes Line, so the result is the same there.
        grafico.PePlot.Method = Gtyle

        grafico.PeUserInterface.Allow.Zooming = Enums.AllowZooming.None
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False

        grafico.PeUserInterface.Dialog.PlotCustomization = False


        grafico.PeData.SpeedBoost = 10

        grafico.PeGrid.Configure.AutoMinMaxPadding = 1


        grafico.PeData.AutoScaleData = True

        grafico.PePlot.SubsetLineTypes(0) = Enums.LineType.ThinSolid

        grafico.PePlot.Option.LineShadows = False

        grafico.PeConfigure.RenderEngine = Enums.RenderEngine.GdiPlus
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True


        grafico.PeAnnotation.Line.TextSize = 80
        grafico.PeAnnotation.Show = True
        grafico.PeUserInterface.Allow.ZoomStyle = Enums.ZoomStyle.FramedRect
        grafico.PeUserInterface.Cursor.Mode = Enums.CursorMode.NoCursor
        grafico.PeUserInterface.Cursor.PromptTracking = True
        grafico.PeUserInterface.Cursor.PromptStyle = Enums.CursorPromptStyle.None
        grafico.PeUserInterface.HotSpot.Data = True
        grafico.PeUserInterface.Cursor.MouseCursorControl = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False
        grafico.PePlot.ZoomWindow.Show = False

        ' Defines −1e10 as the null marker, a value far outside the placeholder's range of roughly
        ' −1000 to 5200.
        grafico.PeData.NullDataValue = -1 * 10 ^ 10
        grafico.Refresh()
        ' Refresh draws with the new settings, and ReinitializeResetImage rebuilds the chart's
        ' image from the configured state.
        grafico.PeFunction.ReinitializeResetImage()
    End Sub

    Private Sub TableLayoutPanel2_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel2.Paint

    End Sub

    Private Sub NoiseCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Pego1_Click(sender As Object, e As EventArgs) Handles Pego1.Click

    End Sub

    ''' <summary>
    ''' All toggles and list handlers only trigger a full write-back; the new state is read inside
    ''' UpdateCtrlParams.
    ''' </summary>
    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Opens the sequence importer. On OK, it stores the sequence and its file name, redraws, and
    ''' then sends only the interference part to the emulator; on any other result, the
    ''' configuration is left unchanged. The dialog is disposed either way.
    ''' </summary>
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        Dim sf As New SequenceImporter()
        If (sf.ShowDialog() = DialogResult.OK) Then
            FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.LoadedInterference = sf.Seq
            FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).NoiseConfiguration.Interference.InterfereceFile = sf.SeqFile
            ' Redraws from the configuration just assigned, so the chart shows the new sequence
            ' before it is sent.
            Replot()
            FindEmulatorBySN(mySN).Update_Noise_Interference(myCH)

        End If
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Clamps the white-noise LSB amplitude to the emulator's noise-magnitude range and shows the
    ''' result in volts rounded to 4 decimals (0.123456 becomes 0.1235). Setting CalcEdit3 raises
    ''' its handler, which converts back to LSB, so each edit passes through both handlers and
    ''' writes the configuration more than once.
    ''' </summary>
    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit2.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISEMAGNITUDE, CalcEdit2.Value)
        CalcEdit3.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.LSBToV(CalcEdit2.Value), 4)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)

        ' Volts are converted to LSB and rounded to a whole number with Math.Round's default
        ' half-to-even rule (12.5 becomes 12). The volt editor is not clamped itself; the range
        ' check happens when this assignment raises CalcEdit2's handler.
        CalcEdit2.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.VToLSB(CalcEdit3.Value), 0)
        UpdateCtrlParams()

    End Sub

    ''' <summary>
    ''' Same clamp-and-mirror scheme as CalcEdit2, for the random-noise pair CalcEdit6 (LSB) and
    ''' CalcEdit5 (volts).
    ''' </summary>
    Private Sub CalcEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit6.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit6.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISEMAGNITUDE, CalcEdit6.Value)
        CalcEdit5.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.LSBToV(CalcEdit6.Value), 4)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit5.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)

        CalcEdit6.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.VToLSB(CalcEdit5.Value), 0)
        UpdateCtrlParams()
    End Sub


    ''' <summary>
    ''' CalcEdit1 is the volt editor for the flicker amplitude held in CalcEdit4. Its result is
    ''' clamped when CalcEdit4's handler runs.
    ''' </summary>
    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)

        CalcEdit4.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.VToLSB(CalcEdit1.Value), 0)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Clamps the flicker LSB amplitude and mirrors it into CalcEdit1 with 4 decimals.
    ''' </summary>
    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit4.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISEMAGNITUDE, CalcEdit4.Value)
        CalcEdit1.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.LSBToV(CalcEdit4.Value), 4)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Random-walk pair: CalcEdit8 holds LSB and is clamped, and CalcEdit7 shows volts.
    ''' </summary>
    Private Sub CalcEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit8.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit8.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISEMAGNITUDE, CalcEdit8.Value)
        CalcEdit7.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.LSBToV(CalcEdit8.Value), 4)
        UpdateCtrlParams()
    End Sub

    Private Sub CalcEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit7.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)

        CalcEdit8.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.VToLSB(CalcEdit7.Value), 0)
        UpdateCtrlParams()
    End Sub


    ''' <summary>
    ''' Shot-noise volt editor; it converts to the LSB value in CalcEdit10, whose handler applies
    ''' the clamp.
    ''' </summary>
    Private Sub CalcEdit9_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit9.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)

        CalcEdit10.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.VToLSB(CalcEdit9.Value), 0)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Clamps the shot-noise LSB amplitude to the same noise-magnitude range as the other
    ''' amplitudes and mirrors it into CalcEdit9.
    ''' </summary>
    Private Sub CalcEdit10_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit10.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit10.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISEMAGNITUDE, CalcEdit10.Value)
        CalcEdit9.Value = Math.Round(FindEmulatorBySN(mySN).cfg.Config.Channel(myCH).Conversions.LSBToV(CalcEdit10.Value), 4)
        UpdateCtrlParams()
    End Sub

    Private Sub ToggleSwitch2_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch2.Toggled
        UpdateCtrlParams()

    End Sub

    Private Sub ToggleSwitch3_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch3.Toggled
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' The new position is stored as FlikerNoise.param1 by the full write-back.
    ''' </summary>
    Private Sub freq_f_SelectedIndexChanged(sender As Object, e As EventArgs) Handles freq_f.SelectedIndexChanged
        UpdateCtrlParams()

    End Sub

    Private Sub ToggleSwitch4_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch4.Toggled
        UpdateCtrlParams()

    End Sub

    Private Sub ToggleSwitch5_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch5.Toggled
        UpdateCtrlParams()

    End Sub

    ''' <summary>
    ''' The shot parameter has its own range, PARAM_NOISE_SHOT_PROBABILITY, and no volt partner; the
    ''' clamped value is stored as ShotNoise.param1.
    ''' </summary>
    Private Sub CalcEdit12_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit12.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit12.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISE_SHOT_PROBABILITY, CalcEdit12.Value)
        UpdateCtrlParams()

    End Sub

    Private Sub ToggleSwitch6_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch6.Toggled
        UpdateCtrlParams()

    End Sub

    Private Sub interf_time_SelectedIndexChanged(sender As Object, e As EventArgs) Handles interf_time.SelectedIndexChanged
        UpdateCtrlParams()

    End Sub

    ''' <summary>
    ''' The interference period is clamped to PARAM_NOISE_INTERFERENCE_PERIOD before being stored as
    ''' TimePeriod.
    ''' </summary>
    Private Sub CalcEdit11_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit11.EditValueChanged
        Dim mySN As String
        Dim myCH As Integer
        GetSNandCHFromAddressString(Address, mySN, myCH)
        CalcEdit11.Value = FindEmulatorBySN(mySN).CB_ClampToRange(RalreRel.Capabilities.PARAM_NOISE_INTERFERENCE_PERIOD, CalcEdit11.Value)
        UpdateCtrlParams()

    End Sub

    ''' <summary>
    ''' Stores 0 for Costant or 1 for Random as AmplitudeDistribution.
    ''' </summary>
    Private Sub interf_magnitude_SelectedIndexChanged(sender As Object, e As EventArgs) Handles interf_magnitude.SelectedIndexChanged
        UpdateCtrlParams()

    End Sub
End Class
