' Builds a per-channel waveform generator panel. It turns shape, amplitude, offset, frequency and
' load settings into a table of signed 16-bit sample codes, previews the table on a ProEssentials
' chart and stores it in the AWGParams of the emulator and channel named by Address. Shape labels
' call selectShape, which records selected_shape and enables the parameter boxes that shape uses,
' and each edit turns Button10 yellow. On apply, UpdateCtrlParams saves the controls into the
' configuration, then ApplySingGenA converts volts to codes through ADJLoadi and VtoLSB, runs one
' Calculate routine, encodes negatives, repeats the table 16 times and, in generator mode, pushes
' it to the emulator. File mode fills the same staging buffer from an imported sequence in
' LoadSequenceA, and the constructor reloads saved settings with prevent_update set so the change
' handlers raised by that reload do not save a half-restored panel.
Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums

Public Class WG

    ''' <summary>
    ''' Staging buffer of encoded sample codes shared by ApplySingGenA and LoadSequenceA; the bound
    ''' 32000000 gives 32000001 slots, and a negative sample v is stored as 65535 + v, so -100
    ''' becomes 65435.
    ''' </summary>
    Dim SequenceAmplitudeA(32000000) As UInteger
    ''' <summary>
    ''' Count of valid samples in SequenceAmplitudeA; ApplySingGenA caps it at 999999 and
    ''' LoadSequenceA at 31999999.
    ''' </summary>
    Dim SequenceAmplitudeLenA As Integer
    ''' <summary>
    ''' Channel address from the constructor; each emulator access splits it with
    ''' GetSNandCHFromAddressString into a serial number and a channel index.
    ''' </summary>
    Dim Address As String



    ''' <summary>
    ''' Index of the active shape, set by selectShape and read by ApplySingGenA and
    ''' UpdateCtrlParams; 0 to 7 follow the labels W_sin, W_square, W_ramp, W_saw, W_pulse, W_sinc,
    ''' W_noise, W_dc.
    ''' </summary>
    Public selected_shape As Integer = 0
    ''' <summary>
    ''' Sample clock in hertz that each Calculate routine divides by the frequency to get a period
    ''' in samples: at 1000 Hz that is 250000 samples before time scaling.
    ''' </summary>
    Dim freqCLK = 250000000
    ''' <summary>
    ''' Sets up the preview chart: one subset of 16384 zeroed points, then colours, fonts and render
    ''' settings, then the plotting method passed in, with zooming, scroll zoom, dragging and
    ''' cursors turned off. Several properties are assigned twice (QuickStyle, RenderEngine,
    ''' plotting method, grid line control, zooming, mouse dragging), and only the later assignment
    ''' takes effect, so an edit must go to the later one.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Pesgo,
                           ByVal Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)

        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True
        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = PlotGradientStyle.SolidBevel10
        grafico.PePlot.Option.AreaBevelStyle = BevelStyle.Raised
        grafico.PePlot.Option.SplineGradientStyle = PlotGradientStyle.SolidBevel10
        grafico.PePlot.Option.SplineBevelStyle = SplineBevelStyle.Raised

        ' With PrepareImages = True the images are reserved now, so they are ready for later use.
        grafico.PeConfigure.PrepareImages = True

        ' With X equal to the index and Y zero, the chart shows a flat line until a table is
        ' plotted.
        grafico.PeData.Subsets = 1 ' Initial Number of Subsets
        grafico.PeData.Points = 16384 ' Initial Data points in each Subset
        Dim s As Integer
        For s = 0 To 16383

            grafico.PeData.X(0, s) = s
            grafico.PeData.Y(0, s) = 0.0F

        Next

        grafico.PePlot.DataShadows = Gigasoft.ProEssentials.Enums.DataShadows.None
        grafico.PeUserInterface.Allow.FocalRect = False

        ' Overwritten by the Gtyle argument further down.
        grafico.PePlot.Method = CType(0, SGraphPlottingMethod)

        '** Modify Grid appearance
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.None
        grafico.PeGrid.Style = Gigasoft.ProEssentials.Enums.GridStyle.Dot

        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.None
        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.Rectangular
        grafico.PeString.MainTitle = ""  ' Title to display
        grafico.PeString.SubTitle = "" ' Subtitle to display
        grafico.PeString.YAxisLabel = "" ' Label for Y Axis
        grafico.PeString.XAxisLabel = "(channels)" ' Label for X Axis
        '* Assign subset colors
        grafico.PeColor.SubsetColors(0) = System.Drawing.Color.FromArgb(255, 255, 0, 0)

        '** Assign Subset Line & Pointstyle
        grafico.PeLegend.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid

        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = LegendStyle.OneLine
        grafico.PeGrid.Option.MultiAxisStyle = MultiAxisStyle.Independent


        grafico.PeFont.Fixed = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = QuickStyle.DarkInset
        grafico.PePlot.Option.GradientBars = 8
        grafico.PeConfigure.TextShadows = TextShadows.Smart

        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True
        grafico.PePlot.Option.LineShadows = True
        grafico.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small


        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        ' regulate speed and x  axis precision
        grafico.PeData.Precision = 1
        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600
        ' Replaced by GdiPlusHiQual further down.
        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.GdiPlus

        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeColor.BitmapGradientMode = True
        ' This QuickStyle replaces the DarkInset one set above, because the last assignment is the
        ' one kept.
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumInset
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.BothHorzAndVert
        grafico.PeGrid.Option.YAxisLongTicks = False


        grafico.PeGrid.Option.ShowXAxis = Gigasoft.ProEssentials.Enums.ShowAxis.None
        grafico.PeGrid.Option.ShowYAxis = Gigasoft.ProEssentials.Enums.ShowAxis.None

        ' Applies the caller's plotting method; the constructor passes 12.
        grafico.PePlot.Method = Gtyle
        grafico.PeUserInterface.Allow.Zooming = AllowZooming.None
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False

        grafico.PeUserInterface.Dialog.PlotCustomization = False

        ' removes flicker in waveform mode
        grafico.PeData.SpeedBoost = 10

        grafico.PeGrid.Configure.AutoMinMaxPadding = 1 ' 1 - 5 Typical, 0 = None

        grafico.PeData.AutoScaleData = True ' AutoScale Based on data


        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid




        grafico.PePlot.Option.LineShadows = False
        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.GdiPlusHiQual
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeAnnotation.Line.TextSize = 80 ' 8 points

        grafico.PeAnnotation.Show = True

        grafico.PeUserInterface.Allow.ZoomStyle = ZoomStyle.Rectangular
        grafico.PeUserInterface.Cursor.Mode = CursorMode.NoCursor
        grafico.PeUserInterface.Cursor.PromptTracking = True
        grafico.PeUserInterface.Cursor.PromptStyle = CursorPromptStyle.None
        grafico.PeUserInterface.HotSpot.Data = True
        grafico.PeUserInterface.Cursor.MouseCursorControl = True


        ' Turns off the dragging enabled at the top, so the chart ends with no dragging and no
        ' scroll zoom.
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = False

        grafico.PePlot.ZoomWindow.Show = False


        'Values equal to this are treated as missing data and not plotted
        grafico.PeData.NullDataValue = -1.0E+10
        ' 1.Forces an update with new settings
        grafico.Refresh()

        ' ReinitializeResetImage Must be called after 
        ' any operation that changes the appearance of the Control
        grafico.PeFunction.ReinitializeResetImage()

    End Sub
    ''' <summary>
    ''' Resets each shape label to blue and disables each parameter box, then marks the chosen shape
    ''' red and re-enables the boxes that ApplySingGenA passes for that shape. An index outside 0 to
    ''' 7 leaves every box disabled but is still stored in selected_shape.
    ''' </summary>
    Public Sub selectShape(shape As Integer)

        Button10.BackColor = Drawing.Color.Yellow
        W_sin.ForeColor = Drawing.Color.DodgerBlue
        W_square.ForeColor = Drawing.Color.DodgerBlue
        W_ramp.ForeColor = Drawing.Color.DodgerBlue
        W_saw.ForeColor = Drawing.Color.DodgerBlue
        W_pulse.ForeColor = Drawing.Color.DodgerBlue
        W_sinc.ForeColor = Drawing.Color.DodgerBlue
        W_noise.ForeColor = Drawing.Color.DodgerBlue
        W_dc.ForeColor = Drawing.Color.DodgerBlue


        w_p_amp.Enabled = False
        W_p_autophase.Enabled = False
        W_p_dc.Enabled = False
        W_p_edge.Enabled = False
        W_p_falling.Enabled = False
        W_p_freq.Enabled = False
        W_p_offset.Enabled = False
        W_p_phase.Enabled = False
        W_p_simmetry.Enabled = False
        ' Phase label and minimum are restored here because shape 5 changes both.
        phaselabel.Text = "Phase (°)"
        W_p_phase.Minimum = 0

        selected_shape = shape




        If shape = 0 Then
            W_sin.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_autophase.Enabled = True
            W_p_offset.Enabled = True
            W_p_freq.Enabled = True
            W_p_phase.Enabled = True

        End If
        If shape = 1 Then
            W_square.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_offset.Enabled = True
            W_p_phase.Enabled = True
            W_p_freq.Enabled = True
        End If
        If shape = 2 Then
            W_ramp.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_offset.Enabled = True
            W_p_autophase.Enabled = True
            W_p_phase.Enabled = True
            ' For this shape the symmetry box reaches CalculateTRI as its DC argument, so it sets
            ' where the peak falls within the period.
            W_p_simmetry.Enabled = True
            W_p_freq.Enabled = True
            W_p_dc.Enabled = False
        End If
        If shape = 3 Then
            W_saw.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_offset.Enabled = True
            W_p_autophase.Enabled = True
            W_p_phase.Enabled = True
            W_p_freq.Enabled = True
        End If
        If shape = 4 Then
            W_pulse.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_autophase.Enabled = True
            ' Duty cycle, rising edge and falling edge reach CalculatePULSE as percentages of one
            ' period.
            W_p_dc.Enabled = True
            W_p_edge.Enabled = True
            W_p_falling.Enabled = True
            W_p_freq.Enabled = True
            W_p_offset.Enabled = True
            W_p_phase.Enabled = False
        End If
        If shape = 5 Then
            W_sinc.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_offset.Enabled = True
            W_p_freq.Enabled = True
            W_p_phase.Enabled = True
            ' The sinc shape reads this box as tau, the number of zero crossings on each side of
            ' the centre. A minimum of 1 keeps tau away from 0, where the sinc value would be 0
            ' divided by 0. Raising Minimum also lifts a lower current value up to 1.
            phaselabel.Text = "Periods"
            W_p_phase.Minimum = 1
        End If
        If shape = 6 Then
            W_noise.ForeColor = Drawing.Color.Red
            w_p_amp.Enabled = True
            W_p_offset.Enabled = True
            W_p_freq.Enabled = True
        End If
        ' DC uses only the offset box; amplitude and frequency stay disabled.
        If shape = 7 Then
            W_dc.ForeColor = Drawing.Color.Red
            W_p_offset.Enabled = True
        End If

        Button10.BackColor = Drawing.Color.Yellow

    End Sub

    ''' <summary>
    ''' Returns the voltage across a load Rl fed from involt through 50 ohms, Rl/(50+Rl)·involt,
    ''' where Rl is ARN times the multiplier chosen by ARS. At 50 ohms, 8 V gives 4 V; at 1 megohm
    ''' it gives about 7.9996 V. If ARS shows none of R, k or M, Gain stays 0 and the result is 0.
    ''' </summary>
    Public Function ADJLoad(channel As Integer, involt As Double) As Double
        'works with ad5 limit arbitrary +/-10V
        Dim Gain As Double
        If ARS.Text = "R" Then
            Gain = 1
        End If
        If ARS.Text = "k" Then
            Gain = 1000
        End If
        If ARS.Text = "M" Then
            Gain = 1000000
        End If
        Dim Rl As Double = Gain * ARN.Value
        Return ((Rl) / ((50) + Rl) * (involt))
    End Function


    ''' <summary>
    ''' Inverse of ADJLoad: the source voltage needed for the load to see involt, (50+Rl)/Rl·involt.
    ''' With a 50 ohm load, asking for 2 V returns 4 V. An Rl of 0 makes the division infinite,
    ''' which is why LoadCtrlParams keeps ARN at 1 or more.
    ''' </summary>
    Public Function ADJLoadi(channel As Integer, involt As Double) As Double

        Dim Gain As Double
        If ARS.Text = "R" Then
            Gain = 1
        End If
        If ARS.Text = "k" Then
            Gain = 1000
        End If
        If ARS.Text = "M" Then
            Gain = 1000000
        End If
        Dim Rl As Double = Gain * ARN.Value
        Return (((50) + Rl) / Rl * (involt))
    End Function

    ''' <summary>
    ''' Limits amplitude to ±ADJLoad(8) and offset to ±ADJLoad(4), the source figures seen across
    ''' the present load. At 50 ohms that is ±4 and ±2; at 1 megohm about ±7.9996 and ±3.9998. The
    ''' ARN and ARS handlers rerun it so the ranges follow the load.
    ''' </summary>
    Public Sub ADJLimits(channel As Integer)



        Dim ampmaxlimit As Double = ADJLoad(0, 8)
        Dim ampminlimit As Double = ADJLoad(0, -8)
        Dim offmaxlimit As Double = ADJLoad(0, 4)
        Dim offminlimit = ADJLoad(0, -4)
        w_p_amp.Maximum = ampmaxlimit
        w_p_amp.Minimum = ampminlimit
        W_p_offset.Maximum = offmaxlimit
        W_p_offset.Minimum = offminlimit

    End Sub
    ''' <summary>
    ''' Order matters. Address must be set before LoadCtrlParams looks up the emulator.
    ''' InitializeComponent must create the controls before any are touched. ADJLimits must give the
    ''' amplitude and offset boxes their ranges before saved values are written into them.
    ''' </summary>
    Public Sub New(addr As String)
        Address = addr
        ' This call is required by the designer.
        InitializeComponent()
        DisegnaGrafico(CHAWAVE, CType(12, SGraphPlottingMethod))
        ' Add any initialization after the InitializeComponent() call.
        selectShape(0)
        ' The list order R, k, M is the index that UpdateCtrlParams saves as AWGParams.ARS and
        ' LoadCtrlParams restores through SelectedIndex.
        ARS.Items.Add("R")
        ARS.Items.Add("k")
        ARS.Items.Add("M")


        ARS.SelectedItem = ARS.Items.Count - 1
        ' Starts on the megohm scale, so ADJLoad and ADJLoadi use a multiplier of 1000000 until
        ' saved settings are restored.
        ARS.Text = "M"
        ADJLimits(0)
        ' While prevent_update is True, UpdateCtrlParams returns at once. LoadCtrlParams sets
        ' radios and boxes whose change handlers would otherwise save a partly restored panel over
        ' the stored configuration.
        prevent_update = True
        LoadCtrlParams()
        prevent_update = False
    End Sub


    ''' <summary>
    ''' Each shape label maps to a fixed selectShape index. These indices must stay in step with the
    ''' branches of ApplySingGenA and the WGFUNC mapping in LoadCtrlParams.
    ''' </summary>
    Private Sub W_sin_Click(sender As Object, e As EventArgs) Handles W_sin.Click
        selectShape(0)
    End Sub

    Private Sub W_square_Click(sender As Object, e As EventArgs) Handles W_square.Click
        selectShape(1)
    End Sub

    Private Sub W_ramp_Click(sender As Object, e As EventArgs) Handles W_ramp.Click
        selectShape(2)
    End Sub

    Private Sub W_saw_Click(sender As Object, e As EventArgs) Handles W_saw.Click
        selectShape(3)
    End Sub
    Private Sub W_pulse_Click(sender As Object, e As EventArgs) Handles W_pulse.Click
        selectShape(4)
    End Sub

    Private Sub W_sinc_Click(sender As Object, e As EventArgs) Handles W_sinc.Click
        selectShape(5)
    End Sub

    Private Sub W_noise_Click(sender As Object, e As EventArgs) Handles W_noise.Click
        selectShape(6)
    End Sub

    Private Sub W_dc_Click(sender As Object, e As EventArgs) Handles W_dc.Click
        selectShape(7)
    End Sub

    Private Sub WG_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Converts a voltage into a sample code with the channel's VToLSB2 conversion, handing it half
    ''' of v; ApplySingGenA feeds it the source voltage from ADJLoadi. The emulator is looked up
    ''' again on each call.
    ''' </summary>
    Private Function VtoLSB(v As Double) As Double
        Dim sn As String
        Dim ch As Integer
        Call GetSNandCHFromAddressString(Address, sn, ch)

        Return FindEmulatorBySN(sn).cfg.Config.Channel(ch).Conversions.VToLSB2(v / 2)
    End Function


    ''' <summary>
    ''' Builds the generator table for selected_shape. It flags clipping, computes a signed table
    ''' with one Calculate routine, encodes it into SequenceAmplitudeA, plots it on CHAWAVE and
    ''' repeats it 16 times into params.Data with its clock-per-step. Only when WriteOnFPGA is True
    ''' and generator mode is checked does it write params back and call the emulator updates.
    ''' LoadCtrlParams passes False to rebuild the preview and data without those calls.
    ''' </summary>
    Public Sub ApplySingGenA(WriteOnFPGA As Boolean)
        Dim arr() As Integer
        Dim length As Integer
        Dim zeroc As Integer
        Dim timescale As Integer

        ' The amplitude code is halved because the calculators swing ±Amp, so the table spans the
        ' entered amplitude from bottom to top.
        Dim times2 As Integer = 2
        ' Shows the clamp warning when half the amplitude plus the offset magnitude, both
        ' corrected for the load, exceeds 4. At 50 ohms, amplitude 2 and offset 1.5 become 4 and
        ' 3, and 2 + 3 = 5 shows the warning; amplitude 2 with offset 1 gives exactly 4, and the
        ' warning stays hidden.
        If Math.Abs(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value)) / 2) + Math.Abs(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))) > 4 Then
            clampw1.Visible = True
        Else
            clampw1.Visible = False

        End If

        If selected_shape = 0 Then

            CalculateSin(VtoLSB(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value))) / times2, VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))),
             Convert.ToDouble(W_p_freq.Value), Convert.ToDouble(W_p_phase.Value), W_p_autophase.Checked, arr, length, zeroc, timescale)
            ' CHA_CLKPERSTEP accepts 1 to 10000. The timescale is about 15867 / freq, and the
            ' calculators cap it at the control's maximum, so this assignment stays in range.
            ' The assignment also raises CHA_CLKPERSTEP_ValueChanged.
            CHA_CLKPERSTEP.Value = timescale
        End If

        ' Square is produced by CalculatePULSE with duty 50 and zero-width edges, which gives a
        ' low half followed by a high half in each period.
        If selected_shape = 1 Then

            CalculatePULSE(VtoLSB(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value))) / times2, VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))),
               Convert.ToDouble(W_p_freq.Value), 0, 50, 0, 0, arr, length, zeroc, timescale)
            CHA_CLKPERSTEP.Value = timescale
        End If

        ' Argument order matters here: the duty box is passed in the phase position and the
        ' symmetry box in the DC position.
        If selected_shape = 2 Then
            CalculateTRI(VtoLSB(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value))) / times2, VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))), Convert.ToDouble(W_p_freq.Value), Convert.ToDouble(W_p_dc.Value), Convert.ToDouble(W_p_simmetry.Value), arr, length, zeroc, timescale)
            CHA_CLKPERSTEP.Value = timescale
        End If
        If selected_shape = 3 Then
            CalculateSaw(VtoLSB(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value))) / times2, VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))),
                Convert.ToDouble(W_p_freq.Value), Convert.ToDouble(W_p_phase.Value), Convert.ToDouble(W_p_dc.Value), arr, length, zeroc, timescale)
            CHA_CLKPERSTEP.Value = timescale
        End If


        If selected_shape = 4 Then
            CalculatePULSE(VtoLSB(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value))) / times2, VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))),
           Convert.ToDouble(W_p_freq.Value), Convert.ToDouble(W_p_phase.Value), Convert.ToDouble(W_p_dc.Value),
           Convert.ToDouble(W_p_edge.Value), Convert.ToDouble(W_p_falling.Value), arr, length, zeroc, timescale)
            CHA_CLKPERSTEP.Value = timescale
        End If

        ' The phase box, labelled Periods for this shape, is passed as tau.
        If selected_shape = 5 Then
            CalculateSINC(VtoLSB(ADJLoadi(0, Convert.ToDouble(w_p_amp.Value))) / times2, VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))),
                Convert.ToDouble(W_p_freq.Value), Convert.ToDouble(W_p_phase.Value), Convert.ToDouble(W_p_dc.Value), arr, length, zeroc, timescale)
            CHA_CLKPERSTEP.Value = timescale
        End If
        ' DC needs no calculator: the table is 100 identical samples of the offset code.
        If selected_shape = 7 Then
            ReDim arr(100)
            length = 100
            For k As Integer = 0 To length - 1
                arr(k) = VtoLSB(ADJLoadi(0, Convert.ToDouble(W_p_offset.Value))) / 1
            Next

        End If


        ' Only the first 1000000 slots are cleared, which covers every table built here because
        ' the length is capped at 999999 just below.
        Dim z As Integer
        For z = 0 To 1000 * 1000 - 1
            SequenceAmplitudeA(z) = 0
        Next
        If length > 1000 * 1000 Then
            SequenceAmplitudeLenA = 1000 * 1000 - 1
        Else
            SequenceAmplitudeLenA = length
        End If

        ' Codes are stored unsigned: -1 becomes 65534 and -32767 becomes 32768. LoadCtrlParams
        ' reverses this by subtracting 65535 from anything above 32767.
        For z = 0 To length
            If Val(arr(z)) >= 0 Then
                SequenceAmplitudeA(z) = Val(arr(z))
            Else
                SequenceAmplitudeA(z) = 65535 + Val(arr(z))
            End If
        Next
        ' The preview plots the signed table arr, not the encoded buffer.
        CHAWAVE.PeData.Subsets = 1 ' Initial Number of Subsets
        CHAWAVE.PeData.Points = SequenceAmplitudeLenA ' Initial Data points in each Subset
        Dim i As Integer
        For i = 0 To SequenceAmplitudeLenA


            CHAWAVE.PeData.X(0, i) = i
            CHAWAVE.PeData.Y(0, i) = arr(i)


        Next
        CHAWAVE.Refresh()

        Dim sn As String
        Dim ch As Integer

        Call GetSNandCHFromAddressString(Address, sn, ch)
        Dim params = FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams
        ' Sixteen back-to-back copies make DataLen a multiple of 16 for any table length; a
        ' 15626-sample sine becomes 250016 entries. LoadSequenceA uses the same rule for short
        ' files.
        ReDim params.Data(SequenceAmplitudeLenA * 16)

        For u = 0 To 15
            For i = 0 To SequenceAmplitudeLenA - 1

                params.Data(i + SequenceAmplitudeLenA * u) = SequenceAmplitudeA(i)

            Next

        Next

        params.DataLen = SequenceAmplitudeLenA * 16

        ' The calculator's timescale becomes the clock-per-step, the same value already placed in
        ' CHA_CLKPERSTEP.
        params.ClockPerStep = timescale
        ' The emulator is touched only in generator mode and only when the caller asks; otherwise
        ' params keeps the new table but no update call is made.
        If (CHA_M_W.Checked) Then
            If WriteOnFPGA = True Then
                FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams = params
                FindEmulatorBySN(sn).UpdateWaveformGenerator()
                FindEmulatorBySN(sn).Update_Generals(ch)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Samples a rising saw from -Amp to +Amp over memorylimit + 1 points without time scaling. For
    ''' the length, it picks an index past the first full period where the sample is negative, above
    ''' -Amp, and has the square closest to Amp², so the table ends near the bottom of a ramp and
    ''' the next repeat continues the rise. mindiff starts at 10000, so only squared differences
    ''' below that qualify.
    ''' </summary>
    Public Sub CalculateSaw2(Amp As Double, offset As Double, freq As Double, phase As Double, DC As Double, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim periodgen As Double
        periodgen = freqCLK / freq
        Dim mindiff As Integer = 10000
        ReDim points(memorylimit)

        Dim shift As Double
        Dim BESTA
        Dim countera
        countera = -1 * Convert.ToDouble(Amp)
        For i = 0 To memorylimit
            shift = ((freq * i) / freqCLK) Mod 1.0
            points(i) = (shift * 2 - 1) * Convert.ToDouble(Amp)
            If (i > periodgen - 1 AndAlso points(i) < 0) Then
                If (Math.Abs(points(i) * points(i) - countera * countera) < mindiff And countera < points(i)) Then


                    mindiff = Math.Abs(points(i) * points(i) - countera * countera)
                    BESTA = i
                End If
            End If

        Next
        length = BESTA
    End Sub


    Public Sub CalculateSaw(Amp As Double, offset As Double, freq As Double, phase As Double, DC As Double, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        ' di1 is the smallest whole factor that makes 2π times the period fit in 99% of
        ' memorylimit. At 1000 Hz, 2π·250000000/1000 is about 1570796, and dividing by 99000 gives
        ' about 15.87, so di1 is 16; timescale becomes 16, freq becomes 16000 and the period is
        ' 15625 samples. At 100 kHz the ratio is about 0.16, so timescale stays 1.
        Dim di1 = Math.Ceiling((2 * Math.PI * freqCLK / freq) / (0.99 * memorylimit))
        If di1 > CHA_CLKPERSTEP.Maximum Then di1 = CHA_CLKPERSTEP.Maximum
        If di1 > 1 Then

            timescale = di1
            freq = freq * di1
        Else
            timescale = 1
        End If
        Dim periodgen As Double = freqCLK / freq
        ReDim points(memorylimit)
        Dim shift As Double
        Const stepgen As Integer = 10

        Dim temporary((memorylimit * (stepgen))) As Object
        Dim j As Integer = 0

        ' The loop steps 0.1 sample over one period, for 10× oversampling. It starts at half a
        ' period, where shift is 0.5, so the table begins at 0, rises to +Amp, wraps to -Amp and
        ' ends back near 0. After scaling, the period is at most about 25000 samples, so j stays
        ' well inside temporary's 1000001 slots.
        For i = periodgen / 2 To 1 * periodgen + periodgen / 2 Step 0.1

            shift = ((freq * i) / freqCLK) Mod 1.0
            temporary(j) = (shift * 2 - 1) * Convert.ToDouble(Amp)
            j += 1
        Next

        ' filtro esponenziale releatiu alla frequenza di campionamento
        Dim smoothing As Double = 0.7

        ' Only every 10th fine sample is filtered, as 0.3 of the previous kept sample (already
        ' filtered) plus 0.7 of its own value, which rounds the wrap from +Amp to -Amp. A step
        ' from +1000 to -1000 comes out as -400, -820, -946.
        For i = stepgen To j - 1 Step stepgen
            temporary(i) = ((1 - smoothing) * temporary(i - stepgen) + smoothing * temporary(i))
        Next
        Dim k As Integer = 0
        ' Keeps every 10th fine sample, so k ends near periodgen + 1 (about 15626 in the 1000 Hz
        ' case). It adds the offset code and clamps to ±32767 so each value fits the signed 16-bit
        ' range before encoding.
        For i = 0 To j - 1 Step stepgen
            points(k) = temporary(i) + offset

            If (points(k) > (2 ^ 15) - 1) Then points(k) = (2 ^ 15) - 1
            If (points(k) < -((2 ^ 15) - 1)) Then points(k) = -((2 ^ 15) - 1)
            k += 1
        Next
        length = k

    End Sub
    ''' <summary>
    ''' Builds one period of a triangle with its peak at the fraction DC = 1 − DC/100 of the period.
    ''' It rises linearly from -Amp at the start to +Amp there, then falls back to -Amp at the end.
    ''' With DC 25 the peak is at 0.75; with 0 the whole period rises like a saw, and with 100 the
    ''' whole period falls. Unlike CalculateSaw, the period starts at sample 0 and the filter weight
    ''' is 0.5.
    ''' </summary>
    Public Sub CalculateTRI(Amp As Double, offset As Double, freq As Double, phase As Double, DC As Double, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim di1 = Math.Ceiling((2 * Math.PI * freqCLK / freq) / (0.99 * memorylimit))
        If di1 > CHA_CLKPERSTEP.Maximum Then di1 = CHA_CLKPERSTEP.Maximum
        If di1 > 1 Then

            timescale = di1
            freq = freq * di1
        Else
            timescale = 1
        End If
        Dim periodgen As Double = freqCLK / freq
        ReDim points(memorylimit)
        Dim shift As Double
        Const stepgen As Integer = 10

        Dim temporary((memorylimit * (stepgen))) As Object
        Dim j As Integer = 0


        ' Each branch divides only by a width its condition keeps non-zero: at DC = 1 the falling
        ' branch is never reached, and at DC = 0 the rising branch is never reached.
        DC = 1 - DC / 100
        For i = 0 To 1 * periodgen Step 0.1

            shift = ((freq * i) / freqCLK) Mod 1.0
            If shift < DC Then
                ' At shift = DC this gives (0.5·4 − 1)·Amp = +Amp; at shift 0 it gives -Amp.
                temporary(j) = ((0.5 / DC) * shift * 4 - 1) * Convert.ToDouble(Amp)
            Else
                ' Equals +Amp at shift = DC and reaches -Amp as shift approaches 1, so the two
                ' branches meet at the peak.
                temporary(j) = ((-(0.5 / (1 - DC)) * shift + (0.5) * (1 + DC / (1 - DC))) * 4 - 1) * Convert.ToDouble(Amp)
            End If
            j += 1
        Next

        ' filtro esponenziale releatiu alla frequenza di campionamento
        Dim smoothing As Double = 0.5


        For i = stepgen To j - 1 Step stepgen
            temporary(i) = ((1 - smoothing) * temporary(i - stepgen) + smoothing * temporary(i))
        Next
        Dim k As Integer = 0
        For i = 0 To j - 1 Step stepgen

            points(k) = temporary(i) + offset

            If (points(k) > (2 ^ 15) - 1) Then points(k) = (2 ^ 15) - 1
            If (points(k) < -((2 ^ 15) - 1)) Then points(k) = -((2 ^ 15) - 1)
            k += 1
        Next
        length = k

    End Sub


    ''' <summary>
    ''' Builds one period of a pulse. It sits low at -Amp, rises linearly over rise% to +Amp at DC =
    ''' 1 − DC/100, stays high until 1 − fall%, then falls linearly back to -Amp at the period end.
    ''' The high part lasts DC% − fall% of the period; DC 50 with both edges 0 is the square used by
    ''' shape 1. The fine loop starts a quarter period in, so the table begins inside the low level.
    ''' </summary>
    Public Sub CalculatePULSE(Amp As Double, offset As Double, freq As Double, phase As Double, DC As Double,
        rise As Double, fall As Double, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim di1 = Math.Ceiling((2 * Math.PI * freqCLK / freq) / (0.99 * memorylimit))
        If di1 > CHA_CLKPERSTEP.Maximum Then di1 = CHA_CLKPERSTEP.Maximum
        If di1 > 1 Then

            timescale = di1
            freq = freq * di1
        Else
            timescale = 1
        End If
        Dim periodgen As Double = freqCLK / freq
        ReDim points(memorylimit)
        Dim shift As Double
        Const stepgen As Integer = 10

        Dim temporary((memorylimit * (stepgen))) As Object
        Dim j As Integer = 0


        DC = 1 - DC / 100
        Dim risingedge As Double = rise / 100
        Dim fallingedge As Double = fall / 100
        For i = periodgen / 4 To 1 * periodgen + periodgen / 4 Step 0.1

            shift = ((freq * i) / freqCLK) Mod 1.0
            ' With a zero-width edge the ramp conditions select nothing, so the division by
            ' risingedge or fallingedge is never reached: no shift lies in [DC, DC), and shift
            ' never reaches 1.
            If shift < DC - risingedge Then
                temporary(j) = (-1) * Convert.ToDouble(Amp)
            ElseIf shift >= DC - risingedge And shift < DC Then
                ' Runs from -Amp at shift = DC − rise to +Amp at shift = DC.
                temporary(j) = ((0.5 / risingedge) * (shift - DC + risingedge) * 4 - 1) * Convert.ToDouble(Amp)
            ElseIf shift >= DC And shift < 1 - fallingedge Then
                temporary(j) = (1) * Convert.ToDouble(Amp)
            Else
                temporary(j) = ((-1 * (0.5 / fallingedge) * (shift - (1 - fallingedge)) * 4 + 1)) * Convert.ToDouble(Amp)
            End If
            j += 1
        Next

        ' filtro esponenziale releatiu alla frequenza di campionamento
        Dim smoothing As Double = 0.5


        ' The 0.5 filter runs over every fine sample here, not every 10th. After 10 fine samples
        ' only 0.5^10, about 0.1%, of a step remains, so each edge softens at most about one kept
        ' sample.
        For i = 1 To j - 1 Step 1
            temporary(i) = ((1 - smoothing) * temporary(i - 1) + smoothing * temporary(i))
        Next
        Dim k As Integer = 0
        For i = 0 To j - 1 Step stepgen

            points(k) = temporary(i) + offset

            If (points(k) > (2 ^ 15) - 1) Then points(k) = (2 ^ 15) - 1
            If (points(k) < -((2 ^ 15) - 1)) Then points(k) = -((2 ^ 15) - 1)
            k += 1
        Next
        length = k

    End Sub


    ''' <summary>
    ''' Builds one period of a sinc: x = shift − 0.5 runs from -0.5 to 0.5, and each value is
    ''' sin(2π·x·tau)/(π·x·tau). tau sets the zero crossings per side: with tau 1 the ends land on
    ''' the first zeros, and with tau 3 there are three on each side. After filtering every 10th
    ''' point, the table is divided by its largest filtered value so the peak maps to about Amp
    ''' before the offset is added.
    ''' </summary>
    Public Sub CalculateSINC(Amp As Double, offset As Double, freq As Double, tau As Double, DC As Double, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)
        ' Any exception ends the routine silently, and the ByRef outputs keep whatever they held
        ' at that moment.
        Try
            Dim di1 = Math.Ceiling((2 * Math.PI * freqCLK / freq) / (0.99 * memorylimit))
            If di1 > CHA_CLKPERSTEP.Maximum Then di1 = CHA_CLKPERSTEP.Maximum
            If di1 > 1 Then

                timescale = di1
                freq = freq * di1
            Else
                timescale = 1
            End If
            Dim periodgen As Double = freqCLK / freq
            ReDim points(memorylimit)
            Dim shift As Double
            Const stepgen As Integer = 10

            Dim temporary((memorylimit * (stepgen))) As Object
            Dim j As Integer = 0


            For i = 0 To 1 * periodgen Step 0.1

                shift = ((freq * i) / freqCLK) Mod 1.0
                ' The exact centre is handled apart because the formula there would be 0 divided
                ' by 0.
                If (shift - 0.5) = 0 Then
                    temporary(j) = 1
                Else
                    temporary(j) = Math.Sin(2 * Math.PI * (shift - 0.5) * tau) / (Math.PI * (shift - 0.5) * tau)
                End If


                j += 1
            Next

            ' filtro esponenziale releatiu alla frequenza di campionamento
            Dim smoothing As Double = 0.5
            ' Starts far below any sinc value, so the first filtered sample always replaces it.
            Dim maxfound As Integer = -100000

            For i = stepgen To j - 1 Step stepgen
                temporary(i) = ((1 - smoothing) * temporary(i - stepgen) + smoothing * temporary(i))
                If (maxfound < temporary(i)) Then
                    maxfound = temporary(i)
                End If
            Next
            Dim k As Integer = 0
            For i = 0 To j - 1 Step stepgen

                points(k) = ((temporary(i) / maxfound) * Convert.ToDouble(Amp)) + offset

                If (points(k) > (2 ^ 15) - 1) Then points(k) = (2 ^ 15) - 1
                If (points(k) < -((2 ^ 15) - 1)) Then points(k) = -((2 ^ 15) - 1)
                k += 1
            Next
            length = k
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Samples one period of a ±Amp sine at 10× rate without time scaling, starting half a period
    ''' in, so the table begins at 0 heading negative. About periodgen + 1 points are returned, with
    ''' no offset or clamping.
    ''' </summary>
    Public Sub CalculateSin2(Amp As Double, offset As Double, freq As Double, phase As Double, DC As Double, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim periodgen As Double = freqCLK / freq
        ReDim points(memorylimit)
        Dim shift As Double
        Const stepgen As Integer = 10

        Dim temporary((memorylimit * (stepgen))) As Object
        Dim j As Integer = 0


        For i = periodgen / 2 To 1 * periodgen + periodgen / 2 Step 0.1

            shift = ((freq * i) / freqCLK) Mod 1.0
            temporary(j) = Math.Sin(shift * 2 * Math.PI) * Convert.ToDouble(Amp)
            j += 1
        Next

        ' filtro esponenziale releatiu alla frequenza di campionamento
        Dim smoothing As Double = 0.7

        For i = 1 To j - 1 Step 10
            temporary(i) = ((1 - smoothing) * temporary(i - 1) + smoothing * temporary(i))
        Next
        Dim k As Integer = 0
        For i = 0 To j - 1 Step 10

            points(k) = temporary(i)

            k += 1
        Next
        length = k

    End Sub

    ''' <summary>
    ''' Instead of an exact period, chooses a table length that ends where the wave best returns to
    ''' its starting value. After the shared time scaling, it checks the sample indices just below
    ''' and just above each whole number of periods that fits in memorylimit. It keeps the one whose
    ''' sine is closest to sin(phase), and the table holds BESTA + 1 samples. At 1000 Hz with phase
    ''' 0 the scaled period is exactly 15625 samples, so BESTA is 15625 and length is 15626.
    ''' </summary>
    Public Sub CalculateSin(Amp As Double, offset As Double, freq As Double, phase As Double, autoph As Boolean, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim di1 = Math.Ceiling((2 * Math.PI * freqCLK / freq) / (0.99 * memorylimit))
        If di1 > CHA_CLKPERSTEP.Maximum Then di1 = CHA_CLKPERSTEP.Maximum
        If di1 > 1 Then

            timescale = di1
            freq = freq * di1
        Else
            timescale = 1
        End If


        Dim targetfreq As Double = freq
        ' Period in samples at the scaled frequency; FS equals freqCLK.
        Dim targetperiod As Double = FS / targetfreq
        Dim Rphase As Double = phase / 360 * 2 * Math.PI
        Dim interestvalue = Math.Sin(Rphase)

        Dim BESTA As Double
        Dim mindiff As Double = 100000
        If (autoph = False) Then
            ' With scaling applied, the period is at most about 25000 samples, so at least 4
            ' periods are searched. Converting the bound to Integer rounds, so one more period
            ' than fits may be tried.
            For i As Integer = 1 To memorylimit / targetperiod
                Dim a = Math.Floor(targetperiod * i)
                Dim b = Math.Ceiling(targetperiod * i)
                Dim ValA As Double = Math.Sin(2 * Math.PI / FS * a * targetfreq + Rphase)
                Dim ValB As Double = Math.Sin(2 * Math.PI / FS * b * targetfreq + Rphase)
                ' The strict comparison keeps the earliest candidate on ties, so the shortest
                ' matching table wins.
                If (Math.Abs(ValA - interestvalue) < mindiff) Then
                    BESTA = a
                    mindiff = Math.Abs(ValA - interestvalue)
                End If

                If (Math.Abs(ValB - interestvalue) < mindiff) Then
                    BESTA = b
                    mindiff = Math.Abs(ValB - interestvalue)

                End If
            Next

            ' Five extra samples are computed past BESTA; ApplySingGenA reads the one at index
            ' length while encoding.
            ReDim points(BESTA + 5)
            For i = 0 To BESTA + 4
                points(i) = Amp * Math.Sin(2 * Math.PI / FS * i * targetfreq + Rphase) + offset
                If points(i) > (2 ^ 15) - 1 Then points(i) = (2 ^ 15) - 1
                If points(i) < -((2 ^ 15) - 1) Then points(i) = -((2 ^ 15) - 1)
            Next
            length = BESTA + 1
        Else

            ' With autophase, the start phase is chosen to give the best loop rather than taken
            ' from the box. 101 trial phases from 0 to 36° in 0.36° steps are each searched as
            ' above, and the phase and end index with the smallest mismatch are kept. limit is the
            ' period count converted to Integer once, so 6.4 periods become 6.
            Dim limit As Integer = memorylimit / targetperiod
            Dim overallbest As Double = 100000
            Dim OverallBESTA As Integer

            Dim PhOverallBESTA As Double
            For shphase = 0 To 100
                interestvalue = Math.Sin(2 * Math.PI * shphase / 1000)
                mindiff = 100000
                For i = 1 To limit
                    Dim a = Math.Floor(targetperiod * i)
                    Dim b = Math.Ceiling(targetperiod * i)
                    Dim ValA As Double = Math.Sin(2 * Math.PI / FS * a * targetfreq + 2 * Math.PI * shphase / 1000)
                    Dim ValB As Double = Math.Sin(2 * Math.PI / FS * b * targetfreq + 2 * Math.PI * shphase / 1000)
                    If (Math.Abs(ValA - interestvalue) < mindiff) Then
                        BESTA = a
                        mindiff = Math.Abs(ValA - interestvalue)

                    End If

                    If (Math.Abs(ValB - interestvalue) < mindiff) Then
                        BESTA = b
                        mindiff = Math.Abs(ValB - interestvalue)
                    End If
                Next
                ' The strict comparison keeps the lowest trial phase on ties, so phase 0 is kept
                ' whenever it already closes exactly.
                If mindiff < overallbest Then
                    overallbest = mindiff
                    OverallBESTA = BESTA
                    PhOverallBESTA = 2 * Math.PI * shphase / 1000

                End If
            Next

            ReDim points(OverallBESTA + 5)
            For i = 0 To OverallBESTA + 4
                points(i) = Amp * Math.Sin(2 * Math.PI / FS * i * targetfreq + PhOverallBESTA) + offset
                If points(i) > (2 ^ 15) - 1 Then points(i) = (2 ^ 15) - 1
                If points(i) < -((2 ^ 15) - 1) Then points(i) = -((2 ^ 15) - 1)
            Next
            length = OverallBESTA + 1
        End If

    End Sub



    ''' <summary>
    ''' Builds a 0-to-Amp square at 50× resolution by following where an oversampled sine crosses
    ''' sin(phase). Falling through that value sets the level to Amp, and rising through it sets 0.
    ''' The crossing samples get 0.25, 0.5 or 0.75 of Amp, depending on whether the run since the
    ''' last crossing was shorter, equal or longer than half a period. The result is smoothed, kept
    ''' every 50th sample, and trimmed from the first upward pass through Amp/2 to a later sample
    ''' just below that start level whose successor is closest to it.
    ''' </summary>
    Public Sub CalculateSquare(Amp As Double, offset As Double, freq As Double, phase As Double, autoph As Boolean, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim di1 = Math.Ceiling((2 * Math.PI * freqCLK / freq) / (0.99 * memorylimit))
        If di1 > 1 Then

            timescale = di1
            freq = freq * di1
        Else
            timescale = 1
        End If
        ' Both work arrays have 20000006 slots, which bounds the BESTA + 4 index reached by the
        ' fine-rate loops.
        Dim sinarray(1000 * 1000 * 20 + 5) As Double
        Dim sqrarray(1000 * 1000 * 20 + 5) As Double

        Dim prev As Integer = 0
        Dim targetfreq As Double = freq
        Dim multip As Integer = 50
        Dim targetfreqdig As Double = FS * multip
        Dim targetperiod As Double = targetfreqdig / targetfreq
        Dim Rphase As Double = phase / 360 * 2 * Math.PI
        Dim interestvalue = Math.Sin(Rphase)
        Dim mindiff As Double = 100000
        Dim BESTA As Double

        For i As Integer = 1 To memorylimit / 10 / targetperiod
            Dim a = Math.Floor(targetperiod * i)
            Dim b = Math.Ceiling(targetperiod * i)
            Dim ValA As Double = Math.Sin(2 * Math.PI / FS * a * targetfreq + Rphase)
            Dim ValB As Double = Math.Sin(2 * Math.PI / FS * b * targetfreq + Rphase)
            If (Math.Abs(ValA - interestvalue) < mindiff) Then
                BESTA = a
                mindiff = Math.Abs(ValA - interestvalue)
            End If
        Next
        ' Multiplies the chosen end index by multip before it bounds the fine-rate loops.
        BESTA = BESTA * multip

        ' -1 means no half-level is pending; any other value is written to the next sample and
        ' then reset to -1.
        Dim sqrflag As Integer = -1
        Dim semiperiod As Double = targetperiod / 2
        Dim counter As Double = 0
        For i = 0 To BESTA + 4
            sinarray(i) = Math.Sin(2 * Math.PI / targetfreqdig * i * targetfreq + Rphase)

            If i > 0 Then

                If sinarray(i - 1) > interestvalue And sinarray(i) < interestvalue Then
                    prev = Amp
                    If (counter - semiperiod > 0) Then
                        sqrarray(i - 1) = Amp * 0.75
                        sqrflag = 0.5 * Amp
                    ElseIf (counter - semiperiod < 0) Then
                        sqrarray(i - 2) = Amp * 0.25
                        sqrarray(i - 1) = 0.5 * Amp
                    Else
                        sqrarray(i - 1) = Amp * 0.5
                    End If
                    counter = 0

                ElseIf sinarray(i - 1) < interestvalue And sinarray(i) > interestvalue Then
                    prev = 0
                    If (counter - semiperiod < 0) Then
                        sqrarray(i - 1) = Amp * 0.25
                        sqrflag = 0.5 * Amp
                    ElseIf (counter - semiperiod > 0) Then
                        sqrarray(i - 2) = Amp * 0.75
                        sqrarray(i - 1) = 0.5 * Amp
                    Else
                        sqrarray(i - 1) = Amp * 0.5
                    End If
                    counter = 0
                ElseIf sqrflag = -1 Then

                    sqrarray(i - 1) = prev

                Else
                    sqrarray(i - 1) = sqrflag
                    sqrflag = -1

                End If
                counter += 1
            End If


        Next

        ' A one-pole filter keeps 96% of the previous sample; after about 113 fine samples,
        ' roughly 2 output samples, 1% of a step remains.
        For i = 1 To BESTA + 4
            sqrarray(i) = (sqrarray(i - 1) * 0.96 + sqrarray(i) * 0.04)

        Next

        Dim ind = 0
        Dim sqrarray2res((BESTA) / multip + 5) As Double
        For i = 0 To BESTA + 4 Step multip
            sqrarray2res(ind) = sqrarray(i)

            ind += 1
        Next

        Dim BESTA2, BESTA3, BESTAEND As Integer

        ' The first upward pass through Amp/2 within the first period of the decimated table
        ' becomes the start of the output.
        For i = 0 To targetperiod / multip
            If sqrarray2res(i) < (Amp / 2) And sqrarray2res(i + 1) > (Amp / 2) Then
                BESTA2 = i + 1
                Exit For
            End If
        Next
        BESTA3 = sqrarray2res(BESTA2)
        mindiff = 100000
        For i = targetperiod / multip To ind - 2
            If sqrarray2res(i) < BESTA3 And Math.Abs(BESTA3 - sqrarray2res(i + 1)) < mindiff Then
                BESTAEND = i

                mindiff = Math.Abs(BESTA3 - sqrarray2res(i + 1))

            End If
        Next

        ReDim points(BESTA / multip + 5)
        ind = 0
        For i = BESTA2 - 1 To BESTAEND
            points(ind) = sqrarray2res(i)
            ind += 1

        Next
        length = ind


    End Sub


    ''' <summary>
    ''' A 20× version of the square: the level flips to Amp when the sine falls through sin(phase)
    ''' and to 0 when it rises through it, with no intermediate samples. The end index is searched
    ''' only over the upper half of the period counts that fit. The square is then smoothed with
    ''' 0.95/0.05, decimated by 20 and returned as BESTA/20 + 1 points, without time scaling.
    ''' </summary>
    Public Sub CalculateSquare2(Amp As Double, offset As Double, freq As Double, phase As Double, autoph As Boolean, ByRef points() As Integer, ByRef length As Integer, ByRef zerocrossing As Integer, ByRef timescale As Integer)

        Dim sinarray(1000 * 1000 * 20 + 5) As Double
        Dim sqrarray(1000 * 1000 * 20 + 5) As Double

        Dim prev As Integer = 0
        Dim targetfreq As Double = freq
        Const multip As Integer = 20
        Dim targetfreqdig As Double = FS * multip
        Dim targetperiod As Double = targetfreqdig / targetfreq
        Dim Rphase As Double = phase / 360 * 2 * Math.PI
        Dim interestvalue = Math.Sin(Rphase)
        Dim mindiff As Double = 100000
        Dim BESTA As Double
        ' targetperiod is in fine samples, so this is the number of whole periods that fit in
        ' memorylimit output samples.
        Dim searchlimit As Integer = memorylimit * multip / targetperiod
        For i = searchlimit / 2 To searchlimit
            Dim a = Math.Floor(targetperiod * i)
            Dim b = Math.Ceiling(targetperiod * i)
            Dim ValA As Double = Math.Sin(2 * Math.PI / targetfreqdig * a * targetfreq + Rphase)
            Dim ValB As Double = Math.Sin(2 * Math.PI / targetfreqdig * b * targetfreq + Rphase)
            If (Math.Abs(ValA - interestvalue) < mindiff) Then
                BESTA = a
                mindiff = Math.Abs(ValA - interestvalue)
            End If
        Next
        Dim semiperiod As Double = targetperiod / 2

        For i = 0 To BESTA + 4
            sinarray(i) = Math.Sin(2 * Math.PI / targetfreqdig * i * targetfreq + Rphase)

            If i > 0 Then

                If sinarray(i - 1) > interestvalue And sinarray(i) < interestvalue Then
                    prev = Amp

                ElseIf sinarray(i - 1) < interestvalue And sinarray(i) > interestvalue Then
                    prev = 0


                End If
                sqrarray(i - 1) = prev
            End If


        Next

        For i = 1 To BESTA + 4

            sqrarray(i) = (sqrarray(i - 1) * 0.95 + sqrarray(i) * 0.05)


        Next

        Dim ind = 0
        ReDim points(BESTA / multip + 5)
        For i = 0 To BESTA + 4 Step multip
            points(ind) = sqrarray(i)

            ind += 1
        Next
        length = BESTA / multip + 1

        Dim prevlim As Integer = memorylimit / targetperiod

    End Sub


    ''' <summary>
    ''' Starts True so nothing is saved before the constructor finishes; the constructor clears it
    ''' after LoadCtrlParams.
    ''' </summary>
    Dim prevent_update As Boolean = True

    ''' <summary>
    ''' Sample budget for one generated table. The calculators size their output to memorylimit + 1
    ''' points and pick timescale so that 2π times a period fits in 99% of it.
    ''' </summary>
    Dim memorylimit = 100000.0
    ''' <summary>
    ''' Copies each panel setting into the channel's AWGParams, and does nothing while
    ''' prevent_update is True. Each radio writes only its own mode, so with none checked AVG_MODE
    ''' keeps its old value. Func receives the raw selectShape index, and the channel range is
    ''' always set to V10. This only stores values; ApplySingGenA or the emulator update calls put
    ''' them into effect.
    ''' </summary>
    Private Sub UpdateCtrlParams()
        If Not prevent_update Then
            Dim sn As String
            Dim ch As Integer

            Call GetSNandCHFromAddressString(Address, sn, ch)

            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Amplitude = Convert.ToDouble(w_p_amp.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Offset = Convert.ToDouble(W_p_offset.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Freq = Convert.ToDouble(W_p_freq.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Phase = Convert.ToDouble(W_p_phase.Value)

            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Simmetry = Convert.ToDouble(W_p_simmetry.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Rising = Convert.ToDouble(W_p_edge.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Falling = Convert.ToDouble(W_p_falling.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.DC = Convert.ToDouble(W_p_dc.Value)

            ' Saved as the list index of ARS, 0, 1 or 2 for R, k, M.
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.ARS = ARS.SelectedIndex
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.load = Convert.ToDouble(ARN.Value)
            If (CHA_M_D.Checked) Then
                FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.AVG_MODE = AVGMODE.DC
            End If
            If (CHA_M_W.Checked) Then
                FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.AVG_MODE = AVGMODE.WG
            End If
            If (CHA_M_F.Checked) Then
                FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.AVG_MODE = AVGMODE.FILE
            End If

            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Func = selected_shape
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.ClockPerStep = Convert.ToInt32(CHA_CLKPERSTEP.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.Gain = Convert.ToDouble(CHA_GAIN.Value)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).OutputConfiguration.FilterOut = OutputFilter1.Checked
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).OutputConfiguration.ChannelRange = ChannelRange.V10
        End If
    End Sub
    ''' <summary>
    ''' Restores the panel from the channel's AWGParams, the reverse of UpdateCtrlParams, then
    ''' rebuilds the preview for the stored mode: generator mode regenerates the table with
    ''' ApplySingGenA(False), and file mode decodes params.Data. It needs prevent_update set, since
    ''' the assignments below raise change handlers.
    ''' </summary>
    Private Sub LoadCtrlParams()
        Dim sn As String
        Dim ch As Integer

        Call GetSNandCHFromAddressString(Address, sn, ch)

        Dim params = FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams
        w_p_amp.Value = params.Amplitude
        W_p_offset.Value = params.Offset
        ' Frequencies below 1 are raised to 1 because each calculator divides the clock by the
        ' frequency, and 0 would make the period infinite.
        If (params.Freq < 1) Then
            W_p_freq.Value = 1
        Else
            W_p_freq.Value = params.Freq
        End If

        W_p_phase.Value = params.Phase

        W_p_simmetry.Value = params.Simmetry
        W_p_edge.Value = params.Rising
        W_p_falling.Value = params.Falling
        W_p_dc.Value = params.DC

        ARS.SelectedIndex = params.ARS
        ' A load below 1 is raised to 1 so Rl in ADJLoad and ADJLoadi is never 0.
        If (params.load < 1) Then
            ARN.Value = 1
        Else
            ARN.Value = params.load
        End If

        If (params.AVG_MODE = AVGMODE.DC) Then
            CHA_M_D.Checked = True
        End If
        If (params.AVG_MODE = AVGMODE.WG) Then
            CHA_M_W.Checked = True
        End If
        If (params.AVG_MODE = AVGMODE.FILE) Then
            CHA_M_F.Checked = True
        End If

        selected_shape = params.Func

        ' A stored clock-per-step below 1 is raised to 1, the lowest value CHA_CLKPERSTEP accepts.
        If (params.ClockPerStep < 1) Then
            CHA_CLKPERSTEP.Value = 1
        Else
            CHA_CLKPERSTEP.Value = params.ClockPerStep
        End If

        CHA_GAIN.Value = params.Gain
        ' Maps the stored WGFUNC value to a selectShape index, which also re-enables the matching
        ' boxes and resets the phase label and minimum.
        Select Case (params.Func)
            Case WGFUNC.DC
                selectShape(7)
            Case WGFUNC.NOISE
                selectShape(6)
            Case WGFUNC.PULSE
                selectShape(4)
            Case WGFUNC.RAMP
                selectShape(2)
            Case WGFUNC.SAW
                selectShape(3)
            Case WGFUNC.SIN
                selectShape(0)
            Case WGFUNC.SINC
                selectShape(5)
            Case WGFUNC.SQUARE
                selectShape(1)
        End Select
        ' Runs after selectShape, so ApplySingGenA sees the restored shape and box values; False
        ' keeps the emulator update calls out.
        If (params.AVG_MODE = AVGMODE.WG) Then
            ApplySingGenA(False)

        End If
        ' Kept so Timer1 can enable the file radio while this path exists.
        currentFileA = params.SeqFile.path
        currentFileAname = params.SeqFile.FriendlyName

        ' Data holds the encoded codes, so they are turned back into signed values for the preview.
        If (params.AVG_MODE = AVGMODE.FILE) Then
            CHAWAVE.PeData.Subsets = 1 ' Initial Number of Subsets
            CHAWAVE.PeData.Points = params.DataLenOriginal ' Initial Data points in each Subset
            Dim i As Integer
            For i = 0 To params.DataLenOriginal - 1


                CHAWAVE.PeData.X(0, i) = i
                ' -100 was stored as 65435 and comes back as 65435 − 65535 = -100.
                If params.Data(i) > 32767 Then
                    CHAWAVE.PeData.Y(0, i) = params.Data(i) - 65535
                Else
                    CHAWAVE.PeData.Y(0, i) = params.Data(i)
                End If


            Next
            CHAWAVE.Refresh()
        End If
    End Sub


    ''' <summary>
    ''' Apply: saves the panel first, then builds and writes the generator table. The button stays
    ''' green until a later edit turns it yellow again.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        UpdateCtrlParams()

        If (CHA_M_W.Checked) Then
            ApplySingGenA(True)

            Button10.BackColor = Drawing.Color.LightGreen
        Else
            MsgBox("Select Function Generator as channel mode before press Apply.", MsgBoxStyle.Information)

        End If
    End Sub

    ''' <summary>
    ''' Preset for a 50 ohm load; the ARN value change reruns ADJLimits through its handler.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ARN.Value = 50
        ARS.Text = "R"
    End Sub

    ''' <summary>
    ''' Amplitude and offset limits depend on the load, so they are recomputed on each change.
    ''' </summary>
    Private Sub ARN_ValueChanged(sender As Object, e As EventArgs) Handles ARN.ValueChanged
        ADJLimits(0)
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub ARS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ARS.SelectedIndexChanged
        ADJLimits(0)
        Button10.BackColor = Drawing.Color.Yellow
    End Sub


    ''' <summary>
    ''' Preset for a 1 megohm load.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ARS.Text = "M"
        ARN.Value = 1
    End Sub

    ''' <summary>
    ''' Each mode radio saves the panel when it is checked or unchecked; only the DC radio also
    ''' refreshes the emulator.
    ''' </summary>
    Private Sub CHA_M_W_CheckedChanged(sender As Object, e As EventArgs) Handles CHA_M_W.CheckedChanged
        UpdateCtrlParams()


    End Sub

    Private Sub CHA_M_F_CheckedChanged(sender As Object, e As EventArgs) Handles CHA_M_F.CheckedChanged
        UpdateCtrlParams()
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck, so leaving DC mode also triggers the emulator update.
    ''' </summary>
    Private Sub CHA_M_D_CheckedChanged(sender As Object, e As EventArgs) Handles CHA_M_D.CheckedChanged
        UpdateCtrlParams()
        Dim sn As String
        Dim ch As Integer

        Call GetSNandCHFromAddressString(Address, sn, ch)
        FindEmulatorBySN(sn).UpdateWaveformGenerator()
        FindEmulatorBySN(sn).Update_Generals(ch)
    End Sub

    ''' <summary>
    ''' LoadSequenceA checks the file radio, so this save records file mode along with the rest of
    ''' the panel.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        LoadSequenceA("", 1, True)
        UpdateCtrlParams()

    End Sub

    ''' <summary>
    ''' This and the other parameter handlers below only mark Apply as pending; nothing is saved
    ''' until Button10 is pressed.
    ''' </summary>
    Private Sub w_p_amp_ValueChanged(sender As Object, e As EventArgs) Handles w_p_amp.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub
    ''' <summary>
    ''' Path of the loaded sequence file; Timer1 tests whether it still exists.
    ''' </summary>
    Public currentFileA As String
    Dim currentFileAname As String

    ''' <summary>
    ''' Imports a sequence through SequenceImporter. On OK, it encodes the sequence into
    ''' SequenceAmplitudeA, plots the raw values, switches the panel to file mode and builds
    ''' params.Data. A length that is a multiple of 16 is copied once; a shorter one that is not is
    ''' repeated 16 times, as in ApplySingGenA. The dialog is disposed whether the user cancels, the
    ''' file is refused or it loads.
    ''' </summary>
    Private Sub LoadSequenceA(file As String, gain As Double, WriteOnFPGA As Boolean)


        Dim sequenceImporter As New SequenceImporter()
        If sequenceImporter.ShowDialog() = DialogResult.OK Then

            ' Files of 2000000 samples or more that are not a multiple of 16 are refused before
            ' the buffer, preview, file name and mode radio are switched.
            Dim seqLen As Integer = sequenceImporter.Seq.length
            If seqLen > 32000000 Then seqLen = 32000000 - 1
            If seqLen >= 2000000 AndAlso seqLen Mod 16 <> 0 Then
                MsgBox("WARINIG. IF file sequence is > 2 Mpoints emulator uses extended memory. Your file should have a length multiple of 16. This file will be not loaded", MsgBoxStyle.Exclamation)
                sequenceImporter.Dispose()
                Exit Sub
            End If

            currentFileA = sequenceImporter.SeqFile.path
            currentFileAname = sequenceImporter.SeqFile.FriendlyName

            Dim z As Double
            ' The whole buffer is cleared, since a file can use all of it.
            For z = 0 To 32000000 - 1
                SequenceAmplitudeA(z) = 0
            Next
            If sequenceImporter.Seq.length - 1 > 32000000 - 1 Then
                SequenceAmplitudeLenA = 32000000 - 1
            Else
                SequenceAmplitudeLenA = sequenceImporter.Seq.length
            End If

            ' Each sample is multiplied by gain and then gets the same 65535 + v encoding for
            ' negatives; Button15 passes a gain of 1.
            For k As Integer = 0 To sequenceImporter.Seq.length - 1
                If Val(sequenceImporter.Seq.P(k)) >= 0 Then
                    SequenceAmplitudeA(k) = Val(sequenceImporter.Seq.P(k) * gain)
                Else
                    SequenceAmplitudeA(k) = 65535 + Val(sequenceImporter.Seq.P(k) * gain)
                End If
            Next
            CHAWAVE.PeData.Subsets = 1 ' Initial Number of Subsets
            CHAWAVE.PeData.Points = SequenceAmplitudeLenA ' Initial Data points in each Subset
            Dim i As Integer
            For i = 0 To SequenceAmplitudeLenA - 1


                CHAWAVE.PeData.X(0, i) = i
                ' The preview shows the imported values without gain.
                CHAWAVE.PeData.Y(0, i) = sequenceImporter.Seq.P(i)


            Next
            CHAWAVE.Refresh()

            CHAFILE.Text = currentFileAname
            ' If the file radio was not already checked, checking it raises its handler, which
            ' saves the panel.
            CHA_M_F.Checked = True

            Dim sn As String
            Dim ch As Integer

            Call GetSNandCHFromAddressString(Address, sn, ch)
            Dim params = FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams
            params.DataLenOriginal = SequenceAmplitudeLenA
            ' 1024 samples are copied as they are; 1000 samples, with 1000 mod 16 = 8, are
            ' repeated to 16000 entries.
            If SequenceAmplitudeLenA Mod 16 = 0 Then
                ReDim params.Data(SequenceAmplitudeLenA)
                For i = 0 To SequenceAmplitudeLenA - 1
                    params.Data(i) = SequenceAmplitudeA(i)
                Next
                params.DataLen = SequenceAmplitudeLenA

            ElseIf SequenceAmplitudeLenA < 2000000 Then
                ReDim params.Data(SequenceAmplitudeLenA * 16)

                For u = 0 To 15
                    For i = 0 To SequenceAmplitudeLenA - 1

                        params.Data(i + SequenceAmplitudeLenA * u) = SequenceAmplitudeA(i)

                    Next

                Next

                params.DataLen = SequenceAmplitudeLenA * 16
            End If


            ' The new data reaches the emulator only when WriteOnFPGA is True; SeqFile is stored
            ' in the configuration either way.
            If WriteOnFPGA = True Then
                FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams = params
                FindEmulatorBySN(sn).UpdateWaveformGenerator()

            End If
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.SeqFile = sequenceImporter.SeqFile
        End If
        sequenceImporter.Dispose()
    End Sub

    ''' <summary>
    ''' In file mode, a new clock-per-step is saved and applied at once through
    ''' UpdateWaveformGeneratorSCALER without rebuilding the data. In DC mode it only marks Apply as
    ''' pending. In generator mode, including the assignments from ApplySingGenA, nothing happens
    ''' here.
    ''' </summary>
    Private Sub CHA_CLKPERSTEP_ValueChanged(sender As Object, e As EventArgs) Handles CHA_CLKPERSTEP.ValueChanged
        If (CHA_M_D.Checked) Then
            Button10.BackColor = Drawing.Color.Yellow

        End If
        If (CHA_M_F.Checked) Then
            Dim sn As String
            Dim ch As Integer

            Call GetSNandCHFromAddressString(Address, sn, ch)
            FindEmulatorBySN(sn).cfg.Config.Channel(ch).AWGParams.ClockPerStep = Convert.ToInt32(CHA_CLKPERSTEP.Value)

            'no memory
            FindEmulatorBySN(sn).UpdateWaveformGeneratorSCALER()
        End If

    End Sub

    ''' <summary>
    ''' Marks Apply as pending only in DC mode; UpdateCtrlParams saves the gain whatever the mode.
    ''' </summary>
    Private Sub CHA_GAIN_ValueChanged(sender As Object, e As EventArgs) Handles CHA_GAIN.ValueChanged
        If (CHA_M_D.Checked) Then

            Button10.BackColor = Drawing.Color.Yellow


        End If
    End Sub

    Private Sub W_p_offset_ValueChanged(sender As Object, e As EventArgs) Handles W_p_offset.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow

    End Sub

    Private Sub W_p_freq_ValueChanged(sender As Object, e As EventArgs) Handles W_p_freq.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub W_p_autophase_CheckedChanged(sender As Object, e As EventArgs) Handles W_p_autophase.CheckedChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub W_p_phase_ValueChanged(sender As Object, e As EventArgs) Handles W_p_phase.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub W_p_simmetry_ValueChanged(sender As Object, e As EventArgs) Handles W_p_simmetry.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub W_p_edge_ValueChanged(sender As Object, e As EventArgs) Handles W_p_edge.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub W_p_dc_ValueChanged(sender As Object, e As EventArgs) Handles W_p_dc.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub W_p_falling_ValueChanged(sender As Object, e As EventArgs) Handles W_p_falling.ValueChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub OutputFilter1_CheckedChanged(sender As Object, e As EventArgs) Handles OutputFilter1.CheckedChanged
        Button10.BackColor = Drawing.Color.Yellow
    End Sub
    ''' <summary>
    ''' Field initializers run in declaration order, so FS receives freqCLK, declared earlier, as
    ''' 250000000; placed above freqCLK it would get 0.
    ''' </summary>
    Private FS As Double = freqCLK  'tfine = 4ns = 250Mhz
    Private nBits = 16

    ''' <summary>
    ''' Polls the file path so the file-mode radio is enabled only while the loaded or restored file
    ''' exists; an empty or missing path disables it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If System.IO.File.Exists(currentFileA) Then
            CHA_M_F.Enabled = True
        Else
            CHA_M_F.Enabled = False
        End If

    End Sub
End Class
