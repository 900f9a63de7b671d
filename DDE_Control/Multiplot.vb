' Shows live plots for one instrument at a time, picked from a tile navigation pane that
' RelistEmulator fills with one category per entry in Globals.Emulator and one tile per channel
' view. Each channel tile carries the instrument's serial number in its Tag. RelayoutPlot throws
' away the current plot control and builds a new one whose layout depends on the plot mode and the
' selected tile's caption. It records in cc which channel buffers feed which plot index.
' Timer1_Tick then reads data from the matching emulator on every tick and routes it through cc to
' those plot indices, and can also build an averaged waveform between StartAverage and
' StopAverage. Both RelayoutPlot and Timer1_Tick stop Timer1 while they run and start it again on
' every exit path.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraBars
Imports Gigasoft.ProEssentials
Imports Gigasoft.ProEssentials.Enums
Public Class multiplot
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Picks the layout RelayoutPlot builds and the data Timer1_Tick pushes to it. RateHistory uses
    ''' a PlotHist panel; every other mode uses a c_plot1 panel.
    ''' </summary>
    Enum plotMode
        RealtimeEnergyOnly
        RealtimeSignalOnly
        RealtimeEnergySignal
        ChannelStatus
        RateHistory
    End Enum
    ''' <summary>
    ''' Records the layout RelayoutPlot built. ch1 means the channel-0 buffers feed it, ch2 means
    ''' the channel-1 buffers do, and chn is the number of channel panels (1 or 2). Timer1_Tick and
    ''' navButtonSettings_ElementClick read it to choose buffers and channels.
    ''' </summary>
    Private Structure CurrentConfig
        Public plotMode As plotMode
        Public ch1 As Boolean
        Public ch2 As Boolean
        Public chn As Integer
    End Structure
    Private BARDisabled As Boolean = False
    Private PreventUpdate As Boolean = True
    Private SerialNumber As String
    Public Address As String
    ''' <summary>
    ''' When True, the loopback branch of Timer1_Tick skips reading from the emulator and replots
    ''' whatever the buffers already hold.
    ''' </summary>
    Public DisableRun As Boolean = False
    ''' <summary>
    ''' Starts zeroed, so plotMode is RealtimeEnergyOnly, the first enum member, until RelayoutPlot
    ''' or RelistEmulator assigns it.
    ''' </summary>
    Private cc As CurrentConfig
    ''' <summary>
    ''' Holds the c_plot1 panel placed at column 0, row 1 of TableLayoutPanel1; main_pannelH holds
    ''' the PlotHist panel. A relayout adds at most one of them, and neither field is set back to
    ''' Nothing after Dispose, so callers wrap calls through them in Try blocks.
    ''' </summary>
    Private main_pannel As c_plot1 = Nothing
    Private main_pannelH As PlotHist = Nothing

    ''' <summary>
    ''' Sends zm only to the realtime plot; the history plot is just zoomed to fit. Each call has
    ''' its own Try, so a missing or disposed panel on one side does not stop the other call.
    ''' </summary>
    Public Sub SetZoomMode(ByVal zm As Integer)
        Try
            main_pannel.SetZoomMode(zm)
        Catch ex As Exception

        End Try
        Try
            main_pannelH.ZoomToFit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Has no Try, so it needs main_pannel to have been created by RelayoutPlot first; while the
    ''' field is Nothing the call raises NullReferenceException.
    ''' </summary>
    Public Sub SetVLogLin(ByVal loglin As Integer)
        main_pannel.SetVLogLin(loglin)
    End Sub

    Public Sub ZoomToFit()
        Try
            main_pannel.ZoomToFit()
        Catch ex As Exception

        End Try
        Try
            main_pannelH.ZoomToFit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes and disposes both panels. It then finds the emulator whose serial number is in the
    ''' selected tile's Tag and builds one new panel for the mode and caption pair, initialising one
    ''' plot index per data series. A caption that matches none of the tested strings leaves the
    ''' area empty.
    ''' </summary>
    Public Sub RelayoutPlot(ByVal plotMode As plotMode)
        Dim CurEmulator As Globals.EmulatorController
        Dim LoopbackSpectrumLen As Integer
        Dim LoopbackSignalLen As Integer
        Dim SpectrumLength As Integer
        Dim TraceLength As Integer
        ' Stops ticks during the rebuild so Timer1_Tick never plots into a panel that is being
        ' removed or is only half initialised.
        Timer1.Enabled = False
        ' Stored before the early exits, so a later selection change relays out in the requested
        ' mode even when nothing can be shown now.
        cc.plotMode = plotMode
        If Not IsNothing(main_pannel) Then
            Try
                TableLayoutPanel1.Controls.Remove(main_pannel)
            Catch ex As Exception

            End Try

            main_pannel.Dispose()
        End If
        If Not IsNothing(main_pannelH) Then
            Try
                TableLayoutPanel1.Controls.Remove(main_pannelH)
            Catch ex As Exception

            End Try

            main_pannelH.Dispose()
        End If
        ' The old panels are already gone at this point, so on these early exits the plot area
        ' stays empty until the next relayout.
        If IsNothing(tileNavPane.SelectedElement) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        CurEmulator = Globals.FindEmulatorBySN(tileNavPane.SelectedElement.Tag)
        If IsNothing(CurEmulator) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        ' Loopback lengths size the channel plots. SpectrumLength and TraceLength come from the
        ' first spectrum and the first trace and size the ANALOG INPUT plots, so Spectra(0) and
        ' Traces(0) must exist.
        LoopbackSpectrumLen = CurEmulator.LoopbackSpectrumLen
        LoopbackSignalLen = CurEmulator.LoopbackSignalLen
        SpectrumLength = CurEmulator.cfg.Config.MCAChannel.Spectra(0).SpectrumLength
        TraceLength = CurEmulator.cfg.Config.MCAChannel.Traces(0).TraceLength
        cc.plotMode = plotMode
        ' Single-channel tiles get one plot at index 0. CH ALL gets a dual panel with channel 1 at
        ' index 0 and channel 2 at index 1.
        If plotMode = multiplot.plotMode.RealtimeEnergyOnly Then
            If (tileNavPane.SelectedElement.Caption = "CH 1") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_single)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                ' The last argument is either Nothing or a list of series labels; only the ANALOG
                ' INPUT layouts pass labels.
                main_pannel.InitilizePlot(0, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                cc.ch1 = True
                cc.ch2 = False
                cc.chn = 1
            End If
            ' CH 2 also draws at index 0. ch2 = True is what makes Timer1_Tick send spectrum1 and
            ' signal1 instead of the channel-0 buffers.
            If (tileNavPane.SelectedElement.Caption = "CH 2") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_single)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                cc.ch1 = False
                cc.ch2 = True
                cc.chn = 1
            End If
            If (tileNavPane.SelectedElement.Caption = "CH ALL") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_dual)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                main_pannel.InitilizePlot(1, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                cc.ch1 = True
                cc.ch2 = True
                cc.chn = 2
            End If
            ' Sized by the MCA spectrum length instead of the loopback length, because Timer1_Tick
            ' fills this plot from the downloaded MCA spectrum.
            If (tileNavPane.SelectedElement.Caption = "ANALOG INPUT") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_single)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                Dim l As New List(Of String)
                l.Add("Realtime Energy Spectrum")
                main_pannel.InitilizePlot(0, SpectrumLength, SGraphPlottingMethod.PointsPlusLine, True, l)
                cc.ch1 = True
                cc.ch2 = False
                cc.chn = 1
            End If
        End If
        ' Same caption handling as the energy block, but the plots are sized by the loopback
        ' signal length and drawn as plain lines.
        If plotMode = multiplot.plotMode.RealtimeSignalOnly Then
            If (tileNavPane.SelectedElement.Caption = "CH 1") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_single)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                cc.ch1 = True
                cc.ch2 = False
                cc.chn = 1
            End If
            If (tileNavPane.SelectedElement.Caption = "CH 2") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_single)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                cc.ch1 = False
                cc.ch2 = True
                cc.chn = 1
            End If
            If (tileNavPane.SelectedElement.Caption = "CH ALL") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_dual)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                main_pannel.InitilizePlot(1, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                cc.ch1 = True
                cc.ch2 = True
                cc.chn = 2
            End If
            If (tileNavPane.SelectedElement.Caption = "ANALOG INPUT") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_single)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                Dim l As New List(Of String)

                ' Four labels, one for each of the four trace arrays Timer1_Tick passes to
                ' PlotStandardQuad at index 0.
                l.Add("Analog Probe A")
                l.Add("Analog Probe B")
                l.Add("Digital Probe A")
                l.Add("Digital Probe B")
                main_pannel.InitilizePlot(0, TraceLength, SGraphPlottingMethod.Line, True, l)
                cc.ch1 = True
                cc.ch2 = False
                cc.chn = 1
            End If
        End If

        ' Spectra go to even plot indices and signals to odd ones. A single channel uses a dual
        ' panel (0 spectrum, 1 signal); CH ALL uses a quad panel with channel 1 at 0 and 1 and
        ' channel 2 at 2 and 3. Timer1_Tick relies on these same indices.
        If plotMode = multiplot.plotMode.RealtimeEnergySignal Then
            If (tileNavPane.SelectedElement.Caption = "CH 1") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_dual)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                main_pannel.InitilizePlot(1, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                cc.ch1 = True
                cc.ch2 = False
                cc.chn = 1
            End If
            If (tileNavPane.SelectedElement.Caption = "CH 2") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_dual)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                main_pannel.InitilizePlot(1, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                cc.ch1 = False
                cc.ch2 = True
                cc.chn = 1
            End If
            If (tileNavPane.SelectedElement.Caption = "CH ALL") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_quad)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                main_pannel.InitilizePlot(0, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                main_pannel.InitilizePlot(1, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                main_pannel.InitilizePlot(2, LoopbackSpectrumLen, SGraphPlottingMethod.PointsPlusLine, True, Nothing)
                main_pannel.InitilizePlot(3, LoopbackSignalLen, SGraphPlottingMethod.Line, True, Nothing)
                cc.ch1 = True
                cc.ch2 = True
                cc.chn = 2
            End If
            If (tileNavPane.SelectedElement.Caption = "ANALOG INPUT") Then
                main_pannel = New c_plot1(c_plot1.ModeLayoutPlot.mode_dual)
                main_pannel.Dock = DockStyle.Fill
                TableLayoutPanel1.Controls.Add(main_pannel, 0, 1)
                Dim l As New List(Of String)
                l.Add("Realtime Energy Spectrum")
                main_pannel.InitilizePlot(0, SpectrumLength, SGraphPlottingMethod.PointsPlusLine, True, l)
                l.Clear()
                l.Add("Analog Probe 1")
                l.Add("Analog Probe 2")
                l.Add("Digital Probe 1")
                l.Add("Digital Probe 2")
                main_pannel.InitilizePlot(1, TraceLength, SGraphPlottingMethod.Line, True, l)

                cc.ch1 = True
                cc.ch2 = False
                cc.chn = 1
            End If
        End If
        ' The history panel gets no initialisation here, and cc keeps the channel flags of the
        ' previous layout.
        If plotMode = multiplot.plotMode.RateHistory Then
            main_pannelH = New PlotHist

            main_pannelH.Dock = DockStyle.Fill
            TableLayoutPanel1.Controls.Add(main_pannelH, 0, 1)

        End If

        ' Remembered so RelistEmulator can select the same tile again after it rebuilds the pane.
        old_selection = tileNavPane.SelectedElement
        TableLayoutPanel1.Refresh()
        Timer1.Enabled = True
        ' Restarts the rate-history interval, so the first history point comes more than a second
        ' after the relayout.
        olddatatime = Now
    End Sub

    ''' <summary>
    ''' True while RelistEmulator rebuilds the pane, so the selection handler does not relayout for
    ''' each intermediate selection.
    ''' </summary>
    Private InibitUpdate As Boolean = False
    Private old_selection As NavElement = Nothing
    ''' <summary>
    ''' Loopback read buffers, 4097 elements each, for channels 0/1.
    ''' </summary>
    Dim spectrum0(4096) As Double
    Dim spectrum1(4096) As Double
    Dim signal0(4096) As Double
    Dim signal1(4096) As Double
    ''' <summary>
    ''' Cycled through 0, 1 and 2 by navButtonHelp_ElementClick; Timer1_Tick reads it on each tick
    ''' to pick the axis units for spectra and signals.
    ''' </summary>
    Dim ScaleMode As Integer
    ''' <summary>
    ''' Time the last rate-history point was pushed, or the time of the last relayout.
    ''' </summary>
    Dim olddatatime As Date
    ''' <summary>
    ''' Previous sat_event readings for channels 0 and 1. Subtracting them from the current reading
    ''' gives the saturation events since the last history point.
    ''' </summary>
    Dim osat1 As UInteger
    Dim osat2 As UInteger

    ''' <summary>
    ''' Builds one category per emulator, with the serial number as its caption and "-root-" as its
    ''' Tag. Each category gets CH 1, then CH 2 and CH ALL only when NChannels &gt; 1, then ANALOG
    ''' INPUT, each tagged with the serial number. Afterwards it restores or picks a selection.
    ''' </summary>
    Public Sub RelistEmulator()
        Dim exp As Integer
        Dim ch1 As Integer
        Dim ch2 As Integer
        Dim chll As Integer
        Dim ana As Integer
        InibitUpdate = True
        tileNavPane.Categories.Clear()
        For Each i In Globals.Emulator
            ' The SerialNumber field is overwritten on each pass, so after the loop it holds the
            ' last emulator's serial.
            SerialNumber = i.cfg.Config.SerialNumber

            ' Add returns the new entry's index, which the following lines use to style that
            ' entry.
            exp = tileNavPane.Categories.Add(New TileNavCategory() With {.Caption = SerialNumber, .TileText = SerialNumber, .Tag = "-root-"})
            tileNavPane.Categories(exp).Tile.AppearanceItem.Normal.Font = New Font(Control.DefaultFont.Name, 12)
            ch1 = tileNavPane.Categories(exp).Items.Add(New TileNavItem() With {.Caption = "CH 1", .TileText = "CH 1", .Tag = SerialNumber})
            tileNavPane.Categories(exp).Items(ch1).Tile.AppearanceItem.Normal.Font = New Font(Control.DefaultFont.Name, 12)
            tileNavPane.Categories(exp).Items(ch1).Tile.AppearanceItem.Normal.BackColor = Color.DarkGreen
            ' Looks the same emulator up again by the serial just read, to decide whether it gets
            ' the two-channel tiles.
            If (Globals.FindEmulatorBySN(SerialNumber).cfg.Config.NChannels > 1) Then
                ch2 = tileNavPane.Categories(exp).Items.Add(New TileNavItem() With {.Caption = "CH 2", .TileText = "CH 2", .Tag = SerialNumber})
                tileNavPane.Categories(exp).Items(ch2).Tile.AppearanceItem.Normal.Font = New Font(Control.DefaultFont.Name, 12)
                tileNavPane.Categories(exp).Items(ch2).Tile.AppearanceItem.Normal.BackColor = Color.DarkRed
                chll = tileNavPane.Categories(exp).Items.Add(New TileNavItem() With {.Caption = "CH ALL", .TileText = "CH ALL", .Tag = SerialNumber})
                tileNavPane.Categories(exp).Items(chll).Tile.AppearanceItem.Normal.Font = New Font(Control.DefaultFont.Name, 12)
                tileNavPane.Categories(exp).Items(chll).Tile.AppearanceItem.Normal.BackColor = Color.DarkViolet
                ' Made while InibitUpdate is True, so the handler does not relayout. After the
                ' loop, the CH ALL tile of the last multi-channel emulator is the selected one.
                tileNavPane.SelectedElement = tileNavPane.Categories(exp).Items(chll)
            End If
            ana = tileNavPane.Categories(exp).Items.Add(New TileNavItem() With {.Caption = "ANALOG INPUT", .TileText = "ANALOG INPUT", .Tag = SerialNumber})
            tileNavPane.Categories(exp).Items(ana).Tile.AppearanceItem.Normal.Font = New Font(Control.DefaultFont.Name, 12)
            tileNavPane.Categories(exp).Items(ana).Tile.AppearanceItem.Normal.BackColor = Color.DarkOrange
        Next
        ' First listing, with no previous layout: the mode is set and the flag cleared before the
        ' selection, so the selection can reach RelayoutPlot through the handler. Items(0) is CH
        ' 1, because every category gets CH 1 first.
        If IsNothing(old_selection) Then
            InibitUpdate = False
            cc.plotMode = multiplot.plotMode.RealtimeEnergyOnly
            If tileNavPane.Categories.Count > 0 Then
                tileNavPane.SelectedElement = tileNavPane.Categories(0).Items(0)
            End If
            Exit Sub
        End If
        ' A tile matches only when both serial tag and caption match, so the same channel view of
        ' the same instrument is selected again. The selection is made before InibitUpdate is
        ' cleared, so a change event it raises does not call RelayoutPlot.
        For Each i In tileNavPane.Categories
            For Each j As NavElement In i.Items
                If j.Tag = old_selection.Tag And j.Caption = old_selection.Caption Then
                    tileNavPane.SelectedElement = j
                    InibitUpdate = False

                    Exit Sub
                End If
            Next
        Next
        ' No previous tile survived the relisting, so the flag is cleared first and the first CH 1
        ' tile is selected, which can trigger a relayout.
        InibitUpdate = False
        tileNavPane.SelectedElement = tileNavPane.Categories(0).Items(0)
    End Sub
    ''' <summary>
    ''' Selects the first item whose Tag equals Name. Because CH 1 is added first in every category,
    ''' that is the instrument's CH 1 tile.
    ''' </summary>
    Public Sub SelectEmulator(ByVal Name As String, ByVal CHconfig As String)

        For Each i In tileNavPane.Categories
            For Each j As NavElement In i.Items
                If j.Tag = Name Then
                    tileNavPane.SelectedElement = j
                    InibitUpdate = False

                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Listing the emulators makes the first selection, which through the selection handler lays
    ''' out the first plot.
    ''' </summary>
    Private Sub multiplot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RelistEmulator()
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint
    End Sub


    Private Sub tileNavPane_Click(sender As Object, e As EventArgs) Handles tileNavPane.Click
    End Sub

    ''' <summary>
    ''' Category tiles carry the "-root-" tag and are ignored; channel tiles relayout in the mode
    ''' already stored in cc.
    ''' </summary>
    Private Sub tileNavPane_SelectedElementChanged(sender As Object, e As TileNavElementEventArgs) Handles tileNavPane.SelectedElementChanged
        If (e.Element.Tag <> "-root-") Then
            If (Not InibitUpdate) Then
                RelayoutPlot(cc.plotMode)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Running sum of peak-normalised traces. StartAverage resizes it to the trace length and
    ''' StopAverage scales it.
    ''' </summary>
    Private averaged_waveform(4096) As Double
    Private average_enable As Boolean = False
    Private discard_pileup As Boolean = False
    ''' <summary>
    ''' Number of accepted waves still needed. Timer1_Tick counts it down, and reaching zero ends
    ''' the averaging.
    ''' </summary>
    Private average_target As Integer = 0
    Private average_file As String

    ''' <summary>
    ''' Declared as Object, so the += and string concatenation on these counters are late-bound.
    ''' </summary>
    Private total_Waves As Object = 0
    Private accepted_Waves As Object = 0
    Private rejected_Waves As Object = 0
    ''' <summary>
    ''' Keeps the requested total after average_target has counted down, for the final scaling in
    ''' StopAverage.
    ''' </summary>
    Private target_memory As Integer


    ''' <summary>
    ''' Clears the sum and the counters only; average_enable and average_target are left as they
    ''' are.
    ''' </summary>
    Public Sub ResetAverage()
        For i = 0 To averaged_waveform.Length - 1
            averaged_waveform(i) = 0
        Next
        total_Waves = 0
        accepted_Waves = 0
        rejected_Waves = 0
    End Sub
    ''' <summary>
    ''' Needs a selected tile with a known emulator; otherwise it returns without starting. It sizes
    ''' the sum to Traces(0).Points, clears it and arms averaging. Waves are collected only on ticks
    ''' where the ANALOG INPUT tile is selected.
    ''' </summary>
    Public Sub StartAverage(ByVal file As String, ByVal total As Integer, ByVal disc_pileup As Boolean)
        If IsNothing(tileNavPane.SelectedElement) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        Dim CurEmulator As Globals.EmulatorController = Globals.FindEmulatorBySN(tileNavPane.SelectedElement.Tag)
        If IsNothing(CurEmulator) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        ReDim averaged_waveform(CurEmulator.cfg.Config.MCAChannel.Traces(0).Points.Length - 1)
        ResetAverage()
        discard_pileup = disc_pileup
        average_target = total
        average_file = file
        target_memory = total
        average_enable = True


    End Sub
    ''' <summary>
    ''' Only disarms averaging; the partial sum stays until the next StartAverage clears it.
    ''' </summary>
    Public Sub StopAndDiscardAverage()

        average_enable = False
        DDEMainWin.UpdateMessageStatus("Ready...")
        DDEMainWin.AlertControl1.Show(DDEMainWin, "Data Acquisition", "Waveform acquisition aborted")

    End Sub
    ''' <summary>
    ''' Turns the sum into a mean and writes it to average_file, one value per line, overwriting the
    ''' file.
    ''' </summary>
    Public Sub StopAverage()
        average_enable = False
        DDEMainWin.UpdateMessageStatus("Ready...")
        Dim sw As New System.IO.StreamWriter(average_file)
        For i = 0 To averaged_waveform.Length - 1
            ' Divides by the requested total and scales by 2^15. Example: a summed sample of 50
            ' with target_memory 100 gives Round(50 * 32768 / 100) = 16384.
            averaged_waveform(i) = Math.Round(averaged_waveform(i) * (2 ^ 15) / target_memory)

        Next
        Dim allstring As String = ""
        allstring = String.Join(vbCrLf, averaged_waveform)
        sw.WriteLine(allstring)
        sw.Close()
        DDEMainWin.AlertControl1.Show(DDEMainWin, "Data Acquisition", "Waveform acquisition completed successfully")
    End Sub
    ''' <summary>
    ''' Tick countdown between activation-status reads. Starting at 10 and reset to 5 after each
    ''' read, the status is read on the 11th tick and then on every 6th tick.
    ''' </summary>
    Dim divider As Integer = 10

    ''' <summary>
    ''' Stops Timer1 for the length of the tick and refreshes the debug status of both channels. In
    ''' the ANALOG INPUT view it reads MCA traces and the spectrum, and does the averaging; in the
    ''' other views it reads loopback data, and in rate-history mode it adds history points.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick


        Dim v_max As Integer

        Dim do_not_display_data As Integer = 0
        Timer1.Enabled = False
        If IsNothing(tileNavPane.SelectedElement) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        Dim CurEmulatorName As String = tileNavPane.SelectedElement.Tag
        Dim CurEmulator As Globals.EmulatorController = Globals.FindEmulatorBySN(CurEmulatorName)
        If IsNothing(CurEmulator) Then
            Timer1.Enabled = True
            Exit Sub
        End If


        Dim sactiv, stime, sgrace_period As UInteger
        ' Both channels are refreshed whatever NChannels is; the rate-history code below reads
        ' these status fields.
        For i As Integer = 0 To 1
            CurEmulator.UpdateDebug_Status(i)
        Next
        If (divider = 0) Then

            ' Reports only when sactiv is 0. A nonzero grace period gives the expired message;
            ' otherwise the remaining time shown is 512 - stime, so stime 500 shows 12 s.
            If CurEmulator.ReadActivationStatus(sactiv, stime, sgrace_period) Then
                If (sactiv = 0) Then
                    If (sgrace_period <> 0) Then
                        DDEMainWin.UpdateMessageStatus("Instrument SN: " & CurEmulator.cfg.Config.SerialNumber & "  is in not activated. Grace period is expired.")
                    Else
                        DDEMainWin.UpdateMessageStatus("Instrument SN: " & CurEmulator.cfg.Config.SerialNumber & "  is in not activated. Grace period will expire in " & 512 - stime & " s.")
                    End If

                End If

            End If
            divider = 5
        Else
            divider = divider - 1
        End If


        If tileNavPane.SelectedElement.Caption = "ANALOG INPUT" Then


            ' Starts far below any sample so the first sample of trace 0 replaces it; after the
            ' loop it holds that trace's peak.
            v_max = -1000000
            Dim xXAxisUnit As c_plot1.XAxeScale
            Dim yXAxisUnit As c_plot1.YAxeScale

            Dim xXAxisUnitS As c_plot1.XAxeScale
            Dim yXAxisUnitS As c_plot1.YAxeScale
            ' The first pair of units is for spectra and the S pair for signals; ScaleMode only
            ' ever holds 0, 1 or 2.
            If ScaleMode = 0 Then
                xXAxisUnit = c_plot1.XAxeScale.xLSB
                yXAxisUnit = c_plot1.YAxeScale.yLSB
                xXAxisUnitS = c_plot1.XAxeScale.xSample
                yXAxisUnitS = c_plot1.YAxeScale.yLSB
            End If
            If ScaleMode = 1 Then
                xXAxisUnit = c_plot1.XAxeScale.xVolt
                yXAxisUnit = c_plot1.YAxeScale.yLSB
                xXAxisUnitS = c_plot1.XAxeScale.xSample
                yXAxisUnitS = c_plot1.YAxeScale.yVolt
            End If
            If ScaleMode = 2 Then
                xXAxisUnit = c_plot1.XAxeScale.xKeV
                yXAxisUnit = c_plot1.YAxeScale.yLSB
                xXAxisUnitS = c_plot1.XAxeScale.xus
                yXAxisUnitS = c_plot1.YAxeScale.yVolt
            End If
            ' Set only when the four traces were read this tick; trace plots and the averaging
            ' depend on it.
            Dim trace_valid As Boolean = False
            If CurEmulator.MCAOscilloscopeGetSignal(CurEmulator.cfg.Config.MCAChannel.Traces(0).Points, CurEmulator.cfg.Config.MCAChannel.Traces(1).Points, CurEmulator.cfg.Config.MCAChannel.Traces(2).Points, CurEmulator.cfg.Config.MCAChannel.Traces(3).Points, 0) Then
                trace_valid = True
                For i As Integer = 0 To CurEmulator.cfg.Config.MCAChannel.Traces(0).Points.Length - 1
                    If CurEmulator.cfg.Config.MCAChannel.Traces(0).Points(i) > v_max Then v_max = CurEmulator.cfg.Config.MCAChannel.Traces(0).Points(i)
                Next
                ' Counts the samples of trace 2 that are above zero. The averaging treats 0 as no
                ' wave, 1 as a wave to accept and more than 1 as a wave to reject.
                For i As Integer = 0 To CurEmulator.cfg.Config.MCAChannel.Traces(2).Points.Length - 1
                    If CurEmulator.cfg.Config.MCAChannel.Traces(2).Points(i) > 0 Then
                        do_not_display_data += 1
                    End If
                Next
                For i As Integer = 0 To CurEmulator.cfg.Config.MCAChannel.Traces(3).Points.Length - 1
                Next
                ' Example: a tick where trace 2 has two positive samples raises total and
                ' rejected; exactly one raises total and accepted and adds the trace to the sum.
                If average_enable And average_target > 0 Then
                    If do_not_display_data > 0 Then
                        total_Waves += 1
                    End If
                    If do_not_display_data > 1 Then
                        rejected_Waves += 1
                    End If
                    If do_not_display_data = 1 Then
                        For i As Integer = 0 To CurEmulator.cfg.Config.MCAChannel.Traces(0).Points.Length - 1
                            ' Each sample is divided by this trace's peak, so every accepted wave
                            ' adds with a peak of 1.
                            averaged_waveform(i) += CurEmulator.cfg.Config.MCAChannel.Traces(0).Points(i) / v_max
                        Next
                        average_target -= 1
                        accepted_Waves += 1
                    End If
                    DDEMainWin.UpdateMessageStatus("Total waves: " & total_Waves & " - Accepted waves: " & accepted_Waves & " - Rejected waves: " & rejected_Waves)
                End If
                ' Checked on the same tick as the decrement, so the file is written as soon as the
                ' last needed wave is accepted.
                If average_enable And average_target = 0 Then
                    StopAverage()
                End If
            End If
            ' Refreshes the spectrum picked by SelectedSpectrum, even on ticks where reading the
            ' traces failed.
            CurEmulator.DownloadSpectrum()

            ' In this view the energy plot comes from the MCA spectrum, and the four traces go to
            ' index 0 in signal mode or index 1 in energy-and-signal mode. Rate-history mode draws
            ' nothing here.
            If cc.plotMode = plotMode.RealtimeEnergyOnly Then

                main_pannel.PlotStandard(0, CurEmulator.cfg.Config.MCAChannel.Spectra(CurEmulator.cfg.Config.MCAChannel.SelectedSpectrum).Spectrum, xXAxisUnit, yXAxisUnit, 1, 1, 0, CurEmulatorName)

            End If


            If cc.plotMode = plotMode.RealtimeSignalOnly Then
                If trace_valid Then
                    main_pannel.PlotStandardQuad(0, CurEmulator.cfg.Config.MCAChannel.Traces(0).Points, CurEmulator.cfg.Config.MCAChannel.Traces(1).Points, CurEmulator.cfg.Config.MCAChannel.Traces(2).Points, CurEmulator.cfg.Config.MCAChannel.Traces(3).Points, xXAxisUnitS, yXAxisUnitS, 1, CurEmulatorName, CurEmulator.cfg.Config.MCAChannel.MonitorCfg.Length + 1)
                End If
            End If
            If cc.plotMode = plotMode.RealtimeEnergySignal Then
                If trace_valid Then
                    main_pannel.PlotStandardQuad(1, CurEmulator.cfg.Config.MCAChannel.Traces(0).Points, CurEmulator.cfg.Config.MCAChannel.Traces(1).Points, CurEmulator.cfg.Config.MCAChannel.Traces(2).Points, CurEmulator.cfg.Config.MCAChannel.Traces(3).Points, xXAxisUnitS, yXAxisUnitS, 1, CurEmulatorName, CurEmulator.cfg.Config.MCAChannel.MonitorCfg.Length + 1)
                End If

                main_pannel.PlotStandard(0, CurEmulator.cfg.Config.MCAChannel.Spectra(CurEmulator.cfg.Config.MCAChannel.SelectedSpectrum).Spectrum, xXAxisUnit, yXAxisUnit, 1, 1, 0, CurEmulatorName)
            End If

        Else

            ' Loopback view: fills the fixed buffers spectrum0/1 and signal0/1, then routes them
            ' to plot indices according to cc.
            If Not DisableRun Then

                If (CurEmulator.cfg.Config.NChannels > 1) Then
                    ' In Same correlation mode only channel 0 is read, and its data is copied into
                    ' the channel-1 buffers, so both panels show identical data.
                    If (CurEmulator.cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Same) Then
                        CurEmulator.LoopbackGetSpectrum(spectrum0, 0)

                        For k As Integer = 0 To spectrum1.Length - 1
                            spectrum1(k) = spectrum0(k)
                        Next

                        CurEmulator.LoopbackGetSignal(signal0, 0)

                        For k As Integer = 0 To signal0.Length - 1
                            signal1(k) = signal0(k)
                        Next

                    Else
                        ' A channel in AWG mode skips its spectrum read, so its spectrum buffer
                        ' keeps its previous content; signals are read for both channels either
                        ' way.
                        If Not CurEmulator.cfg.Config.Channel(0).ChannelMode = ChannelMode.AWG Then
                            CurEmulator.LoopbackGetSpectrum(spectrum0, 0)
                        End If

                        If Not CurEmulator.cfg.Config.Channel(1).ChannelMode = ChannelMode.AWG Then
                            CurEmulator.LoopbackGetSpectrum(spectrum1, 1)
                        End If

                        CurEmulator.LoopbackGetSignal(signal0, 0)
                        CurEmulator.LoopbackGetSignal(signal1, 1)
                    End If
                Else
                    ' On single-channel instruments spectrum1 and signal1 are never written here.
                    CurEmulator.LoopbackGetSpectrum(spectrum0, 0)

                    CurEmulator.LoopbackGetSignal(signal0, 0)
                End If
            End If
            Dim xXAxisUnit As c_plot1.XAxeScale
            Dim yXAxisUnit As c_plot1.YAxeScale

            Dim xXAxisUnitS As c_plot1.XAxeScale
            Dim yXAxisUnitS As c_plot1.YAxeScale
            If ScaleMode = 0 Then
                xXAxisUnit = c_plot1.XAxeScale.xLSB
                yXAxisUnit = c_plot1.YAxeScale.yLSB
                xXAxisUnitS = c_plot1.XAxeScale.xSample
                yXAxisUnitS = c_plot1.YAxeScale.yLSB
            End If
            If ScaleMode = 1 Then
                xXAxisUnit = c_plot1.XAxeScale.xVolt
                yXAxisUnit = c_plot1.YAxeScale.yLSB
                xXAxisUnitS = c_plot1.XAxeScale.xSample
                yXAxisUnitS = c_plot1.YAxeScale.yVolt
            End If
            If ScaleMode = 2 Then
                xXAxisUnit = c_plot1.XAxeScale.xKeV
                yXAxisUnit = c_plot1.YAxeScale.yLSB
                xXAxisUnitS = c_plot1.XAxeScale.xus
                yXAxisUnitS = c_plot1.YAxeScale.yVolt
            End If
            ' With chn = 1 everything goes to index 0, and ch1 or ch2 chooses buffer 0 or 1. With
            ' chn = 2, channel 1 goes to index 0 and channel 2 to index 1. The seventh argument is
            ' 0 for channel-1 data and 1 for channel-2 data.
            If cc.plotMode = plotMode.RealtimeEnergyOnly Then
                If cc.chn = 1 Then
                    If (cc.ch1 = True) Then
                        main_pannel.PlotStandard(0, spectrum0, xXAxisUnit, yXAxisUnit, 4, 1, 0, CurEmulatorName)
                    End If

                    If (cc.ch2 = True) Then
                        main_pannel.PlotStandard(0, spectrum1, xXAxisUnit, yXAxisUnit, 4, 1, 1, CurEmulatorName)
                    End If

                End If
                If cc.chn = 2 Then
                    main_pannel.PlotStandard(0, spectrum0, xXAxisUnit, yXAxisUnit, 4, 1, 0, CurEmulatorName)
                    main_pannel.PlotStandard(1, spectrum1, xXAxisUnit, yXAxisUnit, 4, 1, 1, CurEmulatorName)

                End If
            End If
            If cc.plotMode = plotMode.RealtimeSignalOnly Then
                If cc.chn = 1 Then
                    If (cc.ch1 = True) Then
                        main_pannel.PlotStandard(0, signal0, xXAxisUnitS, yXAxisUnitS, 4, 1, 0, CurEmulatorName)
                    End If

                    If (cc.ch2 = True) Then
                        main_pannel.PlotStandard(0, signal1, xXAxisUnitS, yXAxisUnitS, 4, 1, 1, CurEmulatorName)
                    End If
                End If
                If cc.chn = 2 Then
                    main_pannel.PlotStandard(0, signal0, xXAxisUnitS, yXAxisUnitS, 4, 1, 0, CurEmulatorName)
                    main_pannel.PlotStandard(1, signal1, xXAxisUnitS, yXAxisUnitS, 4, 1, 1, CurEmulatorName)

                End If
            End If
            ' Uses the same even-spectrum, odd-signal indices that RelayoutPlot set up for this
            ' mode.
            If cc.plotMode = plotMode.RealtimeEnergySignal Then
                If cc.chn = 1 Then

                    If (cc.ch1 = True) Then
                        main_pannel.PlotStandard(0, spectrum0, xXAxisUnit, yXAxisUnit, 4, 1, 0, CurEmulatorName)
                        main_pannel.PlotStandard(1, signal0, xXAxisUnitS, yXAxisUnitS, 4, 1, 0, CurEmulatorName)
                    End If

                    If (cc.ch2 = True) Then
                        main_pannel.PlotStandard(0, spectrum1, xXAxisUnit, yXAxisUnit, 4, 1, 1, CurEmulatorName)
                        main_pannel.PlotStandard(1, signal1, xXAxisUnitS, yXAxisUnitS, 4, 1, 1, CurEmulatorName)
                    End If
                End If

                If cc.chn = 2 Then

                    main_pannel.PlotStandard(0, spectrum0, xXAxisUnit, yXAxisUnit, 4, 1, 0, CurEmulatorName)
                    main_pannel.PlotStandard(1, signal0, xXAxisUnitS, yXAxisUnitS, 4, 1, 0, CurEmulatorName)
                    main_pannel.PlotStandard(2, spectrum1, xXAxisUnit, yXAxisUnit, 4, 1, 1, CurEmulatorName)
                    main_pannel.PlotStandard(3, signal1, xXAxisUnitS, yXAxisUnitS, 4, 1, 1, CurEmulatorName)

                End If
            End If

            ' Declared as Object, so the rate values and the saturation differences below are
            ' late-bound.
            Dim rate0, rate1 As Object
            ' Read on every tick, in every mode. Outside rate history, osat1 and osat2 below track
            ' the latest value.
            Dim sat0 As Object = CurEmulator.cfg.Config.Channel(0).Debug.Status.sat_event
            Dim sat1 As Object = CurEmulator.cfg.Config.Channel(1).Debug.Status.sat_event
            If cc.plotMode = plotMode.RateHistory Then
                Dim ts As TimeSpan
                ts = Now - olddatatime

                ' At most one history point per second. osat1 and osat2 are updated only when a
                ' point is due, so the pushed saturation difference covers the whole interval.
                If ts.TotalMilliseconds > 1000 Then

                    ' When neither channel is enabled no point is pushed, but the timestamp and
                    ' saturation baselines still move on.
                    If CurEmulator.cfg.Config.Channel(0).Enable Or CurEmulator.cfg.Config.Channel(1).Enable Then
                        If CurEmulator.cfg.Config.Channel(0).Enable Then
                            rate0 = CurEmulator.cfg.Config.Channel(0).Debug.Status.measured_rate
                        Else
                            rate0 = 0
                        End If
                        If CurEmulator.cfg.Config.Channel(1).Enable Then
                            rate1 = CurEmulator.cfg.Config.Channel(1).Debug.Status.measured_rate
                        Else
                            rate1 = 0
                        End If

                        ' For each channel it pushes the rate (0 if disabled), the saturation
                        ' events since the last point and cnt_event. Example: sat_event 120 with
                        ' osat1 100 pushes 20 for channel 0.
                        main_pannelH.PushData(0, rate0, sat0 - osat1, CurEmulator.cfg.Config.Channel(0).Debug.Status.cnt_event, rate1, sat1 - osat2, CurEmulator.cfg.Config.Channel(1).Debug.Status.cnt_event)
                    End If
                    olddatatime = Now
                    osat1 = sat0
                    osat2 = sat1
                End If

            Else
                osat1 = sat0
                osat2 = sat1
            End If
        End If
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' In the energy modes, clears the loopback spectrum of each channel shown (both when chn is
    ''' 2). In rate-history mode it resets both channels' debug statistics; in signal-only mode it
    ''' does nothing.
    ''' </summary>
    Private Sub navButtonSettings_ElementClick(sender As Object, e As NavElementEventArgs) Handles navButtonSettings.ElementClick
        If IsNothing(tileNavPane.SelectedElement) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        Dim CurEmulator As Globals.EmulatorController = Globals.FindEmulatorBySN(tileNavPane.SelectedElement.Tag)
        If IsNothing(CurEmulator) Then
            Timer1.Enabled = True
            Exit Sub
        End If
        If cc.plotMode = plotMode.RealtimeEnergyOnly Or cc.plotMode = plotMode.RealtimeEnergySignal Then
            If cc.chn = 1 Then
                If cc.ch1 = True Then
                    CurEmulator.LoopbackResetSpectrum(0)
                End If
                If cc.ch2 = True Then
                    CurEmulator.LoopbackResetSpectrum(1)
                End If
            Else
                CurEmulator.LoopbackResetSpectrum(0)
                CurEmulator.LoopbackResetSpectrum(1)
            End If
        End If

        If cc.plotMode = plotMode.RateHistory Then
            CurEmulator.UpdateDebug_ResetStat(0)
            CurEmulator.UpdateDebug_ResetStat(1)
        End If

    End Sub

    ''' <summary>
    ''' Cycles ScaleMode 0 to 1 to 2 and back to 0. The next Timer1_Tick picks up the new axis
    ''' units.
    ''' </summary>
    Private Sub navButtonHelp_ElementClick(sender As Object, e As NavElementEventArgs) Handles navButtonHelp.ElementClick
        If ScaleMode = 0 Then
            ScaleMode = 1
        Else
            If ScaleMode = 1 Then
                ScaleMode = 2
            Else
                If ScaleMode = 2 Then
                    ScaleMode = 0
                End If
            End If
        End If

    End Sub

End Class
