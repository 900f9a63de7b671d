''' <summary>
''' The spectrum and shape editors, reached from the Energy and Shape panels; the dialogs a
''' job opens are answered as a user would.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    ' The files sit in the temporary folder itself: the file picker remembers its last folder.
    Private ReadOnly Written As New List(Of String)

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it after that test, so
    ''' every file a test wrote through WriteFile is deleted when that test ends, pass or fail.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Written.ForEach(AddressOf IO.File.Delete)
    End Sub

    ''' <summary>
    ''' Files are named from a fixed prefix plus the given name, so a name reused inside one test
    ''' overwrites its earlier file. With no lines given, WriteAllLines writes an empty file, which
    ''' is how the empty CSV below is made. Each path is recorded for Dispose.
    ''' </summary>
    Private Function WriteFile(name As String, ParamArray lines() As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "EditorTests-" & name)
        IO.File.WriteAllLines(file, lines)
        Written.Add(file)
        Return file
    End Function

    ''' <summary>
    ''' Sums the bins from first to last inclusive, so 2000 to 2112 covers 113 bins. A range past
    ''' the end of the array adds nothing.
    ''' </summary>
    Private Function CountsIn(spectrum() As Double, first As Integer, last As Integer) As Double
        Return spectrum.Skip(first).Take(last - first + 1).Sum()
    End Function

    ''' <summary>Loop-back spectrum of CH 1 from now, once it has counts.</summary>
    Private Function RunSpectrum() As Double()
        ' The condition passed in is only that the total count is above zero, so any count at all
        ' ends the wait.
        Return Spectrum(0, Function(x) x.Sum() > 0)
    End Function

    <Fact>
    Public Sub ImportedSpectrumIsSentAndTheLoopbackFollowsIt()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ClickRibbon("Energy")
        ' In the file built below, CInt(True) is -1 in Visual Basic, so 100 * -CInt(condition)
        ' gives 100 inside channels 250 to 262 and 0 elsewhere: 1024 lines, 13 of them at 100.
        Dim panel As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        ' 1024 channels, a peak over channels 250..262: at scale 1 energies near 4096 LSB.
        Dim file As String = WriteFile("peak.csv", Enumerable.Range(0, 1024).Select(Function(i) (100 * -CInt(i >= 250 And i <= 262)).ToString()).ToArray())

        ' Edit: the importer opens on the loaded spectrum; scale 2 moves the peak to channel ~512.
        Using replies As New ModalReplies(ModalReplies.Choose(file), ModalReplies.Press("Apply"),
                                          ModalReplies.On(Of SpectrumImporter)(Sub(importer)
                                                                                   importer.CalcEdit1.Value = 2
                                                                                   importer.SimpleButton2.PerformClick()
                                                                               End Sub))
            ' The queued replies are listed in the order the dialogs are expected to open: the
            ' file pick, the Apply press, then the importer itself.
            panel.SimpleButton7.PerformClick()
            panel.SimpleButton6.PerformClick()
            ' Pending at zero shows every queued reply was used, and an empty Said shows no
            ' message was shown.
            Assert.Equal(0, replies.Pending)
            Assert.Empty(replies.Said)
        End Using
        panel.energy_mode.SelectedIndex = 1
        Dim loaded As Spectrum = emu.cfg.Config.Channel(0).EnergyConfiguration.LoadedSpectrum
        Assert.Equal(SpectraTypeEnum.Custom, loaded.SpectraType)
        ' The scale of 2 is the value typed into the importer's CalcEdit1 above.
        Assert.Equal(2.0, loaded.scale)
        Assert.Equal(file, emu.cfg.Config.Channel(0).EnergyConfiguration.EnergySpectrumFile)
        ' Loop-back bin = energy / 4: the peak's 8000..8450 LSB land in bins 2000..2112.
        Dim spectrum() As Double = RunSpectrum()
        Assert.True(spectrum.Sum() > 0)
        ' The total equals the sum over the window, so no count falls outside bins 2000 to 2112.
        Assert.Equal(spectrum.Sum(), CountsIn(spectrum, 2000, 2112))
    End Sub

    <Fact>
    Public Sub ComposedPeaksSpectrumIsSentFromNewAndEdit()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ClickRibbon("Energy")
        Dim panel As EnergyCtrl = OpenPanel(Of EnergyCtrl)()

        Dim rows As Integer
        ' Two composer handlers are queued: the first answers the composer opened by
        ' SimpleButton5, the second the one opened by SimpleButton6.
        Using replies As New ModalReplies(ModalReplies.On(Of SpectrumComposer)(Sub(composer)
                                                                                   composer.AddPeak(4000, 30000, EnlargeTypeEnum.Gaussian, 50)
                                                                                   composer.SimpleButton7.PerformClick()
                                                                               End Sub),
                                          ModalReplies.On(Of SpectrumComposer)(Sub(composer)
                                                                                   ' The row count is read before the second AddPeak,
                                                                                   ' so it shows what the second composer opened with.
                                                                                   rows = composer.DGW1.Rows.Count
                                                                                   composer.AddPeak(9000, 10000, EnlargeTypeEnum.Disabled, 0)
                                                                                   composer.SimpleButton7.PerformClick()
                                                                               End Sub))
            panel.SimpleButton5.PerformClick()
            panel.SimpleButton6.PerformClick()
            Assert.Equal(0, replies.Pending)
            Assert.Empty(replies.Said)
        End Using
        ' One row means the second composer opened holding the single peak the first one added.
        Assert.Equal(1, rows)
        panel.energy_mode.SelectedIndex = 1
        Dim loaded As Spectrum = emu.cfg.Config.Channel(0).EnergyConfiguration.LoadedSpectrum
        Assert.Equal(SpectraTypeEnum.Peaks, loaded.SpectraType)
        Assert.Equal(2, loaded.peaks.Count)
        ' The Gaussian peak's height is its counts, 30000, at its channel. Its last argument, 50,
        ' acts as the full width, so the value halves 25 channels away. A digits argument of 0
        ' compares after rounding to a whole number.
        Assert.Equal(30000, loaded.E(4000), 6)
        Assert.Equal(30000 / 2, loaded.E(4000 + 25), 0) ' half maximum at half the width
        Assert.Equal(10000, loaded.E(9000), 6)
        ' The peak with enlargement disabled fills only its own channel: 9001 is already zero.
        Assert.Equal(0, loaded.E(9001), 6)
        ' Loop-back bin = channel / 4: the Gaussian peak around bin 1000, the line in bin 2250.
        Dim spectrum() As Double = RunSpectrum()
        Assert.True(spectrum.Sum() > 0)
        ' Channel 4000 over 4 is bin 1000, and 9000 over 4 is bin 2250. The window of 30 bins each
        ' side spans 120 channels each side, well past the 25-channel half width.
        Assert.Equal(spectrum.Sum(), CountsIn(spectrum, 970, 1030) + spectrum(2250))
    End Sub

    <Fact>
    Public Sub DecaySelectorImportAddsPeaksAtTheCalibratedChannels()
        Dim emu As EmulatorController = Fresh()
        Dim conv As ConversionTools = emu.cfg.Config.Channel(0).Conversions
        ' As the composer's Isotope Library button, the table's link and its nuclide lookup do.
        Dim composer As New SpectrumComposer(conv)
        Dim selector As New DecaySelector(New PeriodicTable(composer, conv))
        ' These replies are not wrapped in Using. They are disposed once the selector is closed,
        ' and Said is read after that.
        Dim replies As New ModalReplies()
        selector.Show()
        ' The grid's columns are added here, in the order the rows fill them: energy in keV,
        ' listed intensity as text, then the edited intensity.
        selector.DGW1.Columns.Add("Energy", "Energy (KeV)")
        selector.DGW1.Columns.Add("Intensity", "I %")
        selector.DGW1.Columns.Add("IntensityC", "I (Edit)")
        selector.DGW1.Rows.Add(1173.2, "99.85", 100.0)
        selector.DGW1.Rows.Add(1332.5, "99.98", 50.0)
        selector.DGW1.SelectAll()
        selector.Button1.PerformClick()
        selector.eres.Value = 2000
        ' The energy window is set to the keV of the first and last DAC codes, 0 and 16383,
        ' rounded to 3 decimals.
        selector.emineq.Value = CDec(Math.Round(conv.LSBToKeV(0), 3))
        selector.emaxeq.Value = CDec(Math.Round(conv.LSBToKeV(16383), 3))
        selector.Button4.PerformClick()
        selector.Close()
        replies.Dispose()

        Assert.Empty(replies.Said)
        ' The peaks are ordered by channel, and the assertions expect the lower energy, 1173.2
        ' keV, at the lower channel.
        Dim peaks As List(Of t_PeakElement) = composer.newSpect.peaks.OrderBy(Function(p) p.channel).ToList()
        Assert.Equal(2, peaks.Count)
        Assert.Equal(CInt(Math.Round(conv.KeVToLSB(1173.2))), peaks(0).channel)
        Assert.Equal(CInt(Math.Round(conv.KeVToLSB(1332.5))), peaks(1).channel)
        ' The strongest line gets 65535 counts, the others in proportion; 2 keV of resolution.
        Assert.Equal(65535, peaks(0).counts)
        ' The edited intensities are 100 and 50, so the second line gets half of 65535, which is
        ' 32767.5, and either rounding is accepted.
        Assert.InRange(peaks(1).counts, 32767, 32768)
        Assert.Equal(EnlargeTypeEnum.Gaussian, peaks(1).enlargeType)
        ' The 2 keV resolution (eres 2000) becomes channels through 16383 codes over the keV span
        ' of the window. Without a calibration the span is 16383 keV, which gives 2.
        Assert.Equal(2 * 16383 / (conv.LSBToKeV(16383) - conv.LSBToKeV(0)), peaks(1).parametes(0), 3)
    End Sub

    <Fact>
    Public Sub GaussianShapeCreatedInTheEditorIsSentWithItsProbability()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        ' Slots 0, 2 and 3 are set to zero here, and slot 1 gets 20 once its shape exists, so only
        ' the second shape can be drawn.
        panel.shape_mode.SelectedIndex = 4
        panel.Prob0.Value = 0
        panel.Prob2.Value = 0
        panel.Prob3.Value = 0
        panel.TabledControl1.SelectedTabPage = panel.XtraTabPage2

        Using replies As New ModalReplies(ModalReplies.On(Of ShapeEditor)(Sub(editor)
                                                                              editor.shape_type.SelectedIndex = CustomShapeMode.Gaussian
                                                                              editor.SimpleButton2.PerformClick()
                                                                          End Sub))
            panel.SimpleButton1.PerformClick()
            Assert.Equal(0, replies.Pending)
            Assert.Empty(replies.Said)
        End Using
        panel.Prob1.Value = 20

        Dim shape As CustomShape = emu.cfg.Config.Channel(0).ShapeConfiguration.CustomShape(1)
        Assert.True(shape.isValid)
        Assert.Equal(CustomShapeMode.Gaussian, shape.CustomShapeMode)
        Assert.Equal(20.0, shape.Probability)
        ' Every pulse takes shape 2: a Gaussian (sigma 50 samples) peaking 200 samples, 50 points
        ' of 16 ns, after the pulse starts at the trigger point; nothing rises at the start.
        Dim signal(emu.LoopbackSignalLen - 1) As Double
        emu.LoopbackGetSignal(signal, 0)
        ' The trigger point sits a tenth of the way into the record, using integer division.
        Dim trig As Integer = signal.Length \ 10
        Dim peak As Integer = Array.IndexOf(signal, signal.Max())
        ' The Gaussian's peak comes 200 samples after the start, which is 50 points at 4 samples a
        ' point. The check allows 2 points either side.
        Assert.InRange(peak, trig + 48, trig + 52)
        ' One point after the trigger the signal must still be under 1% of its maximum.
        Assert.True(signal(trig + 1) < signal.Max() / 100)
    End Sub

    <Fact>
    Public Sub CsvShapeLoadedIsSentWithItsOwnSlotsProbability()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        panel.shape_mode.SelectedIndex = 4
        panel.Prob0.Value = 0
        panel.Prob1.Value = 0
        panel.Prob3.Value = 0
        ' Only slot 2 keeps a nonzero probability, 12, so every pulse uses the CSV shape loaded
        ' below.
        panel.Prob2.Value = 12
        panel.TabledControl1.SelectedTabPage = panel.XtraTabPage3
        ' 100 samples at 0, then 100 at full scale: high from 25 to 50 points after the start.
        Dim file As String = WriteFile("step.csv", Enumerable.Range(0, 200).Select(Function(i) (1000 * -CInt(i >= 100)).ToString()).ToArray())

        Using replies As New ModalReplies(ModalReplies.Choose(file))
            panel.SimpleButton4.PerformClick()
            Assert.Equal(0, replies.Pending)
            Assert.Empty(replies.Said)
        End Using
        Dim shape As CustomShape = emu.cfg.Config.Channel(0).ShapeConfiguration.CustomShape(2)
        Assert.Equal(CustomShapeMode.Custom, shape.CustomShapeMode)
        Assert.Equal(200, shape.length)
        Assert.Equal(12.0, shape.Probability)
        Dim signal(emu.LoopbackSignalLen - 1) As Double
        emu.LoopbackGetSignal(signal, 0)
        Dim trig As Integer = signal.Length \ 10
        Assert.True(signal.Max() > 0)
        ' The step of the CSV shape falls at sample 100 of 200, which is points 25 to 50 at 4
        ' samples a point. Point 20 is before the rise, point 40 is on the plateau and point 55 is
        ' past the end of the shape.
        Assert.Equal(0, signal(trig + 20), 6)
        Assert.Equal(signal.Max(), signal(trig + 40), 6)
        Assert.Equal(0, signal(trig + 55), 6)

        ' Find Peak on the first slot: the highest sample, not a later one that rounds the same.
        panel.shape_mode.SelectedIndex = 3
        panel.TabledControl1.SelectedTabPage = panel.XtraTabPage1
        Using replies As New ModalReplies(ModalReplies.Choose(WriteFile("fraction.csv", "0.5", "0.9", "1.2", "1.1", "0.3")))
            panel.SimpleButton7.PerformClick()
        End Using
        panel.SimpleButton9.PerformClick()
        ' The largest value, 1.2, is at index 2 counted from zero. The later 1.1 would round to
        ' the same whole number.
        Assert.Equal(2D, panel.CalcEdit3.Value)
    End Sub

    <Fact>
    Public Sub EmptyOrBadFilesAreRefusedWithTheCodesMessage()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ClickRibbon("Energy")
        Dim energy As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        Dim empty As String = WriteFile("empty.csv")
        ' The channel data holds a token, x, that is not a number, so the N42 file is well formed
        ' but its counts cannot be read.
        Dim bad As String = WriteFile("bad.n42", "<RadInstrumentData><Spectrum><ChannelData>1 x 3</ChannelData></Spectrum></RadInstrumentData>")

        Dim said As List(Of String)
        ' The replies cover three loads in order: the empty CSV and the malformed N42 on the
        ' Energy panel, then the empty CSV on the Shape panel.
        Using replies As New ModalReplies(ModalReplies.Choose(empty), ModalReplies.Press("OK"), ModalReplies.Choose(bad), ModalReplies.Press("OK"), ModalReplies.Choose(empty))
            energy.SimpleButton7.PerformClick()
            energy.SimpleButton7.PerformClick()
            ClickRibbon("Shape")
            Dim shape As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
            shape.shape_mode.SelectedIndex = 3
            shape.TabledControl1.SelectedTabPage = shape.XtraTabPage1
            shape.SimpleButton7.PerformClick()
            said = replies.Said
        End Using
        Assert.Equal({"Invalid CSV File. Import aborted", "Invalid N42 File. Import aborted", "Invalid CSV File. Import aborted"}, said)
        ' Neither refused file may become the channel's energy spectrum file.
        Assert.DoesNotContain(emu.cfg.Config.Channel(0).EnergyConfiguration.EnergySpectrumFile, {empty, bad})
        ' The Shape panel's load must not have named slot 0 after the empty file.
        Assert.NotEqual(Path.GetFileNameWithoutExtension(empty), emu.cfg.Config.Channel(0).ShapeConfiguration.CustomShape(0).FrindlyName)
    End Sub

    <Fact>
    Public Sub ProbabilityBarsStillMoveAfterAnOutOfRangeProbability()
        Dim emu As EmulatorController = Fresh()
        Enable(0)
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        panel.shape_mode.SelectedIndex = 4
        panel.Prob0.Value = 0
        panel.Prob1.Value = 0

        ' Above the 100 its bar allows: only highlighted, the bar stays.
        panel.Prob1.Value = 500
        Assert.Equal(Drawing.Color.LightYellow, panel.Prob1.BackColor)
        Assert.Equal(0, panel.Prob1t.Value)
        ' Moving the bar to 5 must still update the edit, which then reads 20, and slot 1's stored
        ' probability follows it.
        panel.Prob1t.Value = 5

        Assert.Equal(20D, panel.Prob1.Value)
        Assert.Equal(20.0, emu.cfg.Config.Channel(0).ShapeConfiguration.CustomShape(1).Probability)
    End Sub
End Class
