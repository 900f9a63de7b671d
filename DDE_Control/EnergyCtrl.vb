' A WinForms user control for one emulator channel's energy settings: a fixed energy, a loaded
' energy spectrum, or an energy sequence. Each handler resolves SN and CH from Address, then reads
' or writes that channel's EnergyConfiguration through FindEmulatorBySN. Edits flow through
' UpdateCtrlParams, which stores mode and energy, replots, and calls Update_Energy. The Load event
' configures the chart, copies the stored settings into the controls, and only then clears
' PreventUpdate. Until that point, change events cannot write back into the configuration.
' Spectrum and sequence dialogs store their results in the configuration and then push them with
' the matching Update_ call.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Math
Public Class EnergyCtrl
    Public Sub New(addr As String)
        ' Address is assigned before InitializeComponent and before the lines below that parse it
        ' into SN and CH.
        Address = addr

        ' This call is required by the designer.
        InitializeComponent()
        ' The order of these items matters: SelectedIndex is stored directly as EnergyMode, so 0
        ' is fixed value, 1 is spectrum and 2 is sequence.
        energy_mode.Items.Add("Fixed Value")
        energy_mode.Items.Add("Energy Spectrum")
        ' This fires SelectedIndexChanged, but PreventUpdate is still True from its initializer,
        ' so only the label styling runs and nothing is written to the configuration.
        energy_mode.SelectedIndex = 0
        Dim SN As String
        Dim CH As Integer

        GetSNandCHFromAddressString(Address, SN, CH)
        ' Reduced channels never get index 2, so on them the combo can only hold the fixed-value
        ' and spectrum modes.
        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).ReducedChannel Then
            TableLayoutPanel5.Enabled = False
        Else
            energy_mode.Items.Add("Energy Sequence")
        End If
        ' Without sequence amplitude support, the sequence file box, the load button and the view
        ' button are all disabled.
        If FindEmulatorBySN(SN).CB_VerifySupported(RalreRel.Capabilities.FEAT_SEQUENCE_AMP) = False Then
            TextEdit1.Enabled = False
            SimpleButton1.Enabled = False
            SimpleButton4.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Source of SN and CH for every handler; it is parsed again on each call rather than cached.
    ''' </summary>
    Public Address As String

    ''' <summary>
    ''' Gives the chart one subset of 16384 zeroed points with X equal to the point index, matching
    ''' the 0 to 16383 LSB range used by the track bar. Several properties are assigned more than
    ''' once, such as RenderEngine, QuickStyle, Zooming and LineShadows, and the later assignment is
    ''' the one that holds. The plotting method comes from Gtyle, which the Load event passes as 10.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)

        With grafico

            .PeUserInterface.Scrollbar.MouseDraggingX = True

            .PeUserInterface.Scrollbar.MouseDraggingY = True

            .PePlot.Option.BarGlassEffect = False
            .PePlot.Option.AreaGradientStyle = 13
            .PePlot.Option.AreaBevelStyle = 2

            .PePlot.Option.SplineGradientStyle = 13
            .PePlot.Option.SplineBevelStyle = 2


            .PeConfigure.PrepareImages = True
            .PeData.Subsets = 1
            .PeData.Points = 16384
            ' Placeholder data so the chart has something to draw before replot loads a spectrum.
            For k As Integer = 0 To 16383
                .PeData.X(0, k) = k
                .PeData.Y(0, k) = 0

            Next
            .PePlot.DataShadows = False
            .PeUserInterface.Allow.FocalRect = False
            .PePlot.Method = 0
            .PeGrid.LineControl = 3
            .PeGrid.Style = 2
            .PeUserInterface.Allow.Zooming = 0
            .PeUserInterface.Allow.ZoomStyle = 1
            .PeString.MainTitle = ""
            .PeString.SubTitle = ""
            .PeString.YAxisLabel = ""
            .PeString.XAxisLabel = "(channels)"
            .PeColor.SubsetColors(0) = Color.FromArgb(255, 255, 0, 0)
            .PeLegend.SubsetLineTypes(0) = 0
            .PeLegend.SubsetPointTypes(0) = 3
            .PeLegend.SimplePoint = True
            .PeLegend.SimpleLine = True
            .PeLegend.Style = 1
            .PeGrid.Option.MultiAxisStyle = 1

            .PeFont.Fixed = True
            .PeColor.BitmapGradientMode = True
            .PeColor.QuickStyle = 8
            .PePlot.Option.GradientBars = 8
            .PeConfigure.TextShadows = 1
            .PeFont.MainTitle.Bold = True
            .PeFont.SubTitle.Bold = True
            .PeFont.Label.Bold = True
            .PePlot.Option.LineShadows = True
            .PeFont.FontSize = 2
            grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
            .PeData.Precision = 1
            .PeSpecial.DpiX = 600
            .PeSpecial.DpiY = 600

            ''''''''    proprieta anti aliasing
            .PeConfigure.RenderEngine = 2
            .PeConfigure.AntiAliasGraphics = True
            .PeConfigure.AntiAliasText = True
            .PeColor.BitmapGradientMode = True
            .PeColor.QuickStyle = 4

            .PeGrid.LineControl = 0
            .PeGrid.Option.YAxisLongTicks = False

            .PeGrid.Option.ShowXAxis = 3
            .PeGrid.Option.ShowYAxis = 3

            ' Gtyle replaces the Method value of 0 set earlier in this block.
            .PePlot.Method = Gtyle
            .PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.None
            grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False
            grafico.PeUserInterface.Dialog.PlotCustomization = False
            .PeData.SpeedBoost = 10
            .PeGrid.Configure.AutoMinMaxPadding = 1
            .PeData.AutoScaleData = True
            .PePlot.SubsetLineTypes(0) = 0

            .PePlot.Option.LineShadows = False
            .PeConfigure.RenderEngine = 4
            .PeConfigure.AntiAliasGraphics = True
            .PeConfigure.AntiAliasText = True
            .PeAnnotation.Line.TextSize = 80 'integer value minimum = 5;
            .PeAnnotation.Show = True


            .PeUserInterface.Allow.ZoomStyle = 1

            .PeUserInterface.Cursor.Mode = 0
            .PeUserInterface.Cursor.PromptTracking = True
            .PeUserInterface.Cursor.PromptStyle = 0
            .PeUserInterface.HotSpot.Data = True
            .PeUserInterface.Cursor.MouseCursorControl = True

                .PeUserInterface.Scrollbar.MouseDraggingX = False
                .PeUserInterface.Scrollbar.MouseDraggingY = False
            grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False
            grafico.PePlot.ZoomWindow.Show = False
                ' Y values equal to this are treated by the chart as missing, not plotted.
                .PeData.NullDataValue = -10000000000.0
            .Refresh()

            .PeFunction.ReinitializeResetImage()
        End With


    End Sub
    ''' <summary>
    ''' Redraws the chart from the channel's loaded spectrum, but only when that spectrum is valid;
    ''' otherwise the previous chart data stays as it is. Custom spectra are first passed through
    ''' ProcessSpectra with their own scale, offset, interpole and adjpeek settings. Peaks spectra
    ''' are plotted from their stored E values unchanged.
    ''' </summary>
    Private Sub replot()
        'replot
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.isValid Then
            If FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.SpectraType = SpectraTypeEnum.Custom Then
                Dim temp1 As New Spectrum

                temp1.length = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.length
                ' ReDim takes an upper bound, so E gets length + 1 elements; the plotting loop
                ' below reads only indices 0 to length - 1.
                ReDim temp1.E(temp1.length)

                ProcessSpectra(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum, temp1, FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.scale,
                               FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.offset,
                                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.interpole,
                                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.adjpeek)


                Pego1.PeData.Subsets = 1
                ' Point count follows the spectrum length, replacing the 16384 placeholder points.
                ' For example, a 4096-entry spectrum plots X = 0 to 4095.
                Pego1.PeData.Points = temp1.length
                For i As Integer = 0 To Pego1.PeData.Points - 1
                    Pego1.PeData.X(0, i) = i
                    Pego1.PeData.Y(0, i) = Convert.ToSingle(temp1.E(i))
                Next
            End If
            If FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.SpectraType = SpectraTypeEnum.Peaks Then

                Pego1.PeData.Subsets = 1
                Pego1.PeData.Points = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.length
                For i As Integer = 0 To Pego1.PeData.Points - 1
                    Pego1.PeData.X(0, i) = i
                    Pego1.PeData.Y(0, i) = Convert.ToSingle(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.E(i))
                Next
            End If
        End If
        ' Refresh and ReinitializeResetImage run even when nothing was replotted.
        Pego1.Refresh()
        Pego1.ResumeLayout()
        Pego1.PeFunction.ReinitializeResetImage()
    End Sub

    ''' <summary>
    ''' Set by CalcEdit2's handler while it moves the track bar, so the track bar handler does not
    ''' feed the value back.
    ''' </summary>
    Private BARDisabled As Boolean = False
    ''' <summary>
    ''' Single write path from the controls to the emulator. It stores the mode index and the energy
    ''' LSB, replots, then calls Update_Energy so the device gets the values just stored. It does
    ''' nothing while PreventUpdate is True.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If PreventUpdate = True Then Exit Sub
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergyMode = energy_mode.SelectedIndex
        FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.Energy = CalcEdit2.Value
        replot()
        FindEmulatorBySN(SN).Update_Energy(CH)
    End Sub

    ''' <summary>
    ''' Copies the stored mode and energy into the controls. The change events this fires still run
    ''' their conversions and styling, but UpdateCtrlParams exits early because Load clears
    ''' PreventUpdate only afterwards.
    ''' </summary>
    Private Sub LoadCtrlParams()
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        energy_mode.SelectedIndex = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergyMode
        CalcEdit2.Value = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.Energy
        replot()
    End Sub

    Private Sub EnergyCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The chart must be set up before LoadCtrlParams, whose replot overwrites the placeholder
        ' points.
        DisegnaGrafico(Pego1, 10)
        LoadCtrlParams()
        ' From here on, control edits are written to the configuration and sent to the emulator.
        PreventUpdate = False
    End Sub

    ''' <summary>
    ''' Starts True so the constructor and LoadCtrlParams can set controls without writing back.
    ''' </summary>
    Private PreventUpdate As Boolean = True

    Private Sub EnergyCtrl_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub TrackBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles TrackBarControl1.EditValueChanged
        If BARDisabled Then Exit Sub
        ' Maps the track bar position from its own Minimum to Maximum range onto 0 to 16383 LSB.
        ' Setting CalcEdit2 raises its handler, which clamps the value and updates the volt and
        ' keV fields.
        CalcEdit2.Value = TrackBarToLSB(TrackBarControl1.Value, 0, 16383, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Saves the new mode first, then resets all three mode labels to regular black and highlights
    ''' only the one matching the selected index in bold violet.
    ''' </summary>
    Private Sub energy_mode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles energy_mode.SelectedIndexChanged
        UpdateCtrlParams()
        LabelControl2.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
        LabelControl2.ForeColor = Color.Black
        LabelControl6.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
        LabelControl6.ForeColor = Color.Black
        LabelControl7.Font = New Font("Tahoma", 8.25, FontStyle.Regular)
        LabelControl7.ForeColor = Color.Black
        If energy_mode.SelectedIndex = 0 Then
            LabelControl2.Font = New Font("Tahoma", 9, FontStyle.Bold)
            LabelControl2.ForeColor = Color.Violet
        End If

        If energy_mode.SelectedIndex = 1 Then
            LabelControl6.Font = New Font("Tahoma", 9, FontStyle.Bold)
            LabelControl6.ForeColor = Color.Violet
        End If

        If energy_mode.SelectedIndex = 2 Then
            LabelControl7.Font = New Font("Tahoma", 9, FontStyle.Bold)
            LabelControl7.ForeColor = Color.Violet
        End If
    End Sub


    ''' <summary>
    ''' Opens the spectrum importer on a given path. On OK it stores the spectrum and file in the
    ''' configuration and plots the processed spectrum the same way replot does for Custom spectra.
    ''' No Update_ call is made here.
    ''' </summary>
    Private Sub OpenEditCustom(path As String)
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Dim editor As New SpectrumImporter(path, Address)

        If (editor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum = editor.LoadedSpectrum
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile = editor.InputSpectrumFile
            Dim temp1 As New Spectrum

            temp1.length = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.length
            ReDim temp1.E(temp1.length)

            ProcessSpectra(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum, temp1, FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.scale,
                           FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.offset,
                            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.interpole,
                            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.adjpeek)


            Pego1.PeData.Subsets = 1
            Pego1.PeData.Points = temp1.length
            For i As Integer = 0 To Pego1.PeData.Points - 1
                Pego1.PeData.X(0, i) = i
                Pego1.PeData.Y(0, i) = Convert.ToSingle(temp1.E(i))
            Next
            Pego1.Refresh()
        End If
        ' Dispose runs whether or not the dialog returned OK.
        editor.Dispose()
    End Sub

    ''' <summary>
    ''' Imports a new spectrum with an empty path. On OK it stores the spectrum, pushes it with
    ''' Update_Energy_Spectrum, titles the chart with the spectrum name, and runs UpdateCtrlParams
    ''' to replot and resend the energy. Any exception is shown to the user instead of propagating.
    ''' </summary>
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Try

            Dim editor As New SpectrumImporter("", Address)

            If (editor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum = editor.LoadedSpectrum
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile = editor.InputSpectrumFile
                FindEmulatorBySN(SN).Update_Energy_Spectrum(CH)
                Pego1.PeString.MainTitle = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.Name
                UpdateCtrlParams()
            End If
            editor.Dispose()
        Catch ex As Exception
            MsgBox("Spectrum could not be applied: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Reopens the stored spectrum in the editor that matches its type: the importer for Custom and
    ''' the composer for Peaks. The composer also receives the channel's Conversions. The Peaks test
    ''' runs after the Custom block, against whatever spectrum is stored by then. And evaluates both
    ''' operands here, which is harmless because both only read configuration.
    ''' </summary>
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)


        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.isValid And FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.SpectraType = SpectraTypeEnum.Custom Then
            Dim editor As New SpectrumImporter(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum, FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile, Address)

            If (editor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum = editor.LoadedSpectrum
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile = editor.InputSpectrumFile
                FindEmulatorBySN(SN).Update_Energy_Spectrum(CH)
                UpdateCtrlParams()
            End If
            editor.Dispose()
        End If
        If FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.isValid And FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum.SpectraType = SpectraTypeEnum.Peaks Then
            Dim editor As New SpectrumComposer(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum, FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile, FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions)

            If (editor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum = editor.newSpect
                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile = editor.currentPath
                FindEmulatorBySN(SN).Update_Energy_Spectrum(CH)
                UpdateCtrlParams()
            End If
            editor.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new Peaks spectrum from scratch in the composer, using the channel's conversions.
    ''' On OK it stores and pushes the spectrum the same way the edit path does.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Dim editor As New SpectrumComposer(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions)

        If (editor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSpectrum = editor.newSpect
            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySpectrumFile = editor.currentPath
            FindEmulatorBySN(SN).Update_Energy_Spectrum(CH)
            UpdateCtrlParams()
            Pego1.Refresh()
        End If
        editor.Dispose()
    End Sub

    ''' <summary>
    ''' Hub for the energy value in LSB. It clamps the value to the emulator's PARAM_ENERGY range,
    ''' then derives volts and keV rounded to 4 decimals. The voltage conversion is given twice the
    ''' LSB value, and CalcEdit4's handler halves the volts before converting back, so the two stay
    ''' inverse.
    ''' </summary>
    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_ENERGY, CalcEdit2.Value)
        CalcEdit4.Value = Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.LSBToV(CalcEdit2.Value * 2), 4)
        CalcEdit3.Value = Math.Round(FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.LSBToKeV(CalcEdit2.Value), 4)
        ' Guards the track bar update so TrackBarControl1_EditValueChanged does not write
        ' CalcEdit2 back while this handler is running.
        BARDisabled = True
        TrackBarControl1.Value = LSBToTrackBar(CalcEdit2.Value, 0, 16383, TrackBarControl1.Properties.Minimum, TrackBarControl1.Properties.Maximum)
        BARDisabled = False
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Converts volts back to LSB, halving first to mirror the doubling in CalcEdit2's handler. For
    ''' example, 1.0 in this box reaches VToLSB as 0.5. Assigning CalcEdit2 then runs its handler,
    ''' which clamps the value and refreshes the other fields.
    ''' </summary>
    Private Sub CalcEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit4.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_ENERGY, FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.VToLSB(CalcEdit4.Value / 2))
    End Sub

    ''' <summary>
    ''' Converts keV back to LSB and routes it through CalcEdit2, so clamping and field syncing
    ''' happen in one place.
    ''' </summary>
    Private Sub CalcEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit3.EditValueChanged
        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        CalcEdit2.Value = FindEmulatorBySN(SN).CB_ClampToRange(RalreRel.Capabilities.PARAM_ENERGY, FindEmulatorBySN(SN).cfg.Config.Channel(CH).Conversions.KeVToLSB(CalcEdit3.Value))
    End Sub

    ''' <summary>
    ''' Loads an energy sequence file. Sequences under 2,000,000 points are copied 16 times back to
    ''' back. Longer ones are stored as-is, but only if their length is a multiple of 16. After
    ''' storing, it records the file, shows its friendly name and sends the sequence with
    ''' Update_Energy_Sequence.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        Dim editor As New SequenceImporter
        Try
            If editor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If editor.Seq.length < 2000000 Then
                    ' The size is an upper bound, so the array holds length * 16 + 1 elements. The
                    ' recorded length below is exactly length * 16.
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence.P = New Double(editor.Seq.length * 16) {}
                    For j As Integer = 0 To 15
                        For i As Integer = 0 To editor.Seq.length - 1
                            ' Copy j starts at j * length. For example, with a 1000-point
                            ' sequence, copy 2 fills indices 2000 to 2999 and the last copy ends
                            ' at 15999.
                            FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence.P(i + j * editor.Seq.length) = editor.Seq.P(i)
                        Next
                    Next
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence.isValid = True
                    FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence.length = editor.Seq.length * 16
                Else
                    If (editor.Seq.length Mod 16 <> 0) Then
                        MsgBox("WARINIG. IF file sequence is > 2 Mpoints emulator uses extended memory. Your file should have a length multiple of 16. This file will be not loaded", MsgBoxStyle.Exclamation)
                        ' Exit Sub inside Try still runs the Finally block, so the editor is
                        ' disposed on this path too.
                        Exit Sub
                    Else
                        ' Assigns the importer's own sequence object rather than copying it.
                        FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence = editor.Seq
                    End If
                End If

                FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySequenceFile = editor.SeqFile
                TextEdit1.Text = FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.EnergySequenceFile.FriendlyName
                FindEmulatorBySN(SN).Update_Energy_Sequence(CH)

            End If
        Catch ex As Exception
            MsgBox("Sequence could not be loaded: " & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            editor.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Opens the loaded sequence in a non-modal viewer, only when a sequence exists and is marked
    ''' valid.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Dim SN As String
        Dim CH As Integer
        GetSNandCHFromAddressString(Address, SN, CH)
        If IsNothing(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence) = False Then
            If FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence.isValid Then

                Dim editor As New SequenceImporter(FindEmulatorBySN(SN).cfg.Config.Channel(CH).EnergyConfiguration.LoadedSequence)
                editor.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Designer-generated handlers with no behaviour; removing them changes nothing at run time as
    ''' long as the Handles clauses go with them.
    ''' </summary>
    Private Sub LabelControl6_Click(sender As Object, e As EventArgs) Handles LabelControl6.Click

    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    Private Sub Pego1_Click(sender As Object, e As EventArgs) Handles Pego1.Click

    End Sub

    Private Sub PanelControl2_Paint(sender As Object, e As PaintEventArgs) Handles PanelControl2.Paint

    End Sub
End Class
