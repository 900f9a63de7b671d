''' <summary>
''' Issue 7: the spectrum and shape editors, reached from the Energy and Shape panels. The dialogs a
''' job opens with ShowDialog are answered by a timer ticking in their modal loop, as a user would:
''' each queued step acts on the next open form of its type; a message box is closed and its text kept.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly Messages As New List(Of String)
    Private WithEvents Ticker As New Timer With {.Interval = 20}
    ' The files sit in the temporary folder itself: the file picker remembers its last folder.
    Private ReadOnly Written As New List(Of String)

    Public Sub New()
        Ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        Written.ForEach(AddressOf IO.File.Delete)
    End Sub

    Private Sub Answer(formType As String, act As Action(Of Form))
        Steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))(formType, act))
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.Close()
                Return
            End If
            If Steps.Count > 0 AndAlso f.GetType().Name = Steps.Peek().Key Then
                Steps.Dequeue().Value.Invoke(f)
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' The file picker's step: opens the file's folder (the one it starts in may be gone), then the file.
    ''' </summary>
    Private Sub AnswerFile(file As String)
        Answer("DialogForm", Sub(f)
                                 Dim name As ComboBox = FindAll(Of ComboBox)(f).Find(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                 Dim open As Button = FindAll(Of Button)(f).Find(Function(b) b.Text = "Open")
                                 name.Text = Path.GetDirectoryName(file)
                                 open.PerformClick()
                                 name.Text = file
                                 open.PerformClick()
                             End Sub)
    End Sub

    Private Function WriteFile(name As String, ParamArray lines() As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "EditorTests-" & name)
        IO.File.WriteAllLines(file, lines)
        Written.Add(file)
        Return file
    End Function

    ''' <summary>The channel behind a panel, switched on (ribbon toggle CH 1).</summary>
    Private Function Channel(address As String, ByRef ch As Integer) As EmulatorController
        Dim sn As String = Nothing
        GetSNandCHFromAddressString(address, sn, ch)
        MainWindow().CH1ON.Checked = True
        Return FindEmulatorBySN(sn)
    End Function

    ''' <summary>Loop-back spectrum counted over a short run from now.</summary>
    Private Function RunSpectrum(emu As EmulatorController, ch As Integer) As Double()
        Dim buf(emu.LoopbackSpectrumLen - 1) As Double
        emu.LoopbackGetSpectrum(buf, ch)
        emu.LoopbackResetSpectrum(ch)
        Threading.Thread.Sleep(300)
        emu.LoopbackGetSpectrum(buf, ch)
        Return buf
    End Function

    Private Function CountsIn(spectrum() As Double, first As Integer, last As Integer) As Double
        Return spectrum.Skip(first).Take(last - first + 1).Sum()
    End Function

    <Fact>
    Public Sub ImportedSpectrumIsSentAndTheLoopbackFollowsIt()
        ClickRibbon("Energy")
        Dim panel As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        Dim ch As Integer
        Dim emu = Channel(panel.Address, ch)
        ' 1024 channels, a peak over channels 250..262: at scale 1 energies near 4096 LSB.
        Dim file As String = WriteFile("peak.csv", Enumerable.Range(0, 1024).Select(Function(i) If(i >= 250 And i <= 262, "100", "0")).ToArray())

        AnswerFile(file)
        Answer("SpectrumImporter", Sub(f) DirectCast(f, SpectrumImporter).SimpleButton2.PerformClick())
        panel.SimpleButton7.PerformClick()
        ' Edit: the importer opens on the loaded spectrum; scale 2 moves the peak to channel ~512.
        Answer("SpectrumImporter", Sub(f)
                                       DirectCast(f, SpectrumImporter).CalcEdit1.Value = 2
                                       DirectCast(f, SpectrumImporter).SimpleButton2.PerformClick()
                                   End Sub)
        panel.SimpleButton6.PerformClick()
        panel.energy_mode.SelectedIndex = 1

        Assert.Empty(Steps)
        Assert.Empty(Messages)
        Dim loaded As Spectrum = emu.cfg.Config.Channel(ch).EnergyConfiguration.LoadedSpectrum
        Assert.Equal(SpectraTypeEnum.Custom, loaded.SpectraType)
        Assert.Equal(2.0, loaded.scale)
        Assert.Equal(file, emu.cfg.Config.Channel(ch).EnergyConfiguration.EnergySpectrumFile)
        ' Loop-back bin = energy / 4: the peak's 8000..8450 LSB land in bins 2000..2112.
        Dim spectrum() As Double = RunSpectrum(emu, ch)
        Assert.True(spectrum.Sum() > 0)
        Assert.Equal(spectrum.Sum(), CountsIn(spectrum, 2000, 2112))
        panel.energy_mode.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub ComposedPeaksSpectrumIsSentFromNewAndEdit()
        ClickRibbon("Energy")
        Dim panel As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        Dim ch As Integer
        Dim emu = Channel(panel.Address, ch)

        Answer("SpectrumComposer", Sub(f)
                                       DirectCast(f, SpectrumComposer).AddPeak(4000, 30000, EnlargeTypeEnum.Gaussian, 50)
                                       DirectCast(f, SpectrumComposer).SimpleButton7.PerformClick()
                                   End Sub)
        panel.SimpleButton5.PerformClick()
        Answer("SpectrumComposer", Sub(f)
                                       Dim composer As SpectrumComposer = DirectCast(f, SpectrumComposer)
                                       Assert.Equal(1, composer.DGW1.Rows.Count)
                                       composer.AddPeak(9000, 10000, EnlargeTypeEnum.Disabled, 0)
                                       composer.SimpleButton7.PerformClick()
                                   End Sub)
        panel.SimpleButton6.PerformClick()
        panel.energy_mode.SelectedIndex = 1

        Assert.Empty(Steps)
        Assert.Empty(Messages)
        Dim loaded As Spectrum = emu.cfg.Config.Channel(ch).EnergyConfiguration.LoadedSpectrum
        Assert.Equal(SpectraTypeEnum.Peaks, loaded.SpectraType)
        Assert.Equal(2, loaded.peaks.Count)
        Assert.Equal(30000, loaded.E(4000), 6)
        Assert.Equal(30000 / 2, loaded.E(4000 + 25), 0) ' half maximum at half the width
        Assert.Equal(10000, loaded.E(9000), 6)
        Assert.Equal(0, loaded.E(9001), 6)
        ' Loop-back bin = channel / 4: the Gaussian peak around bin 1000, the line in bin 2250.
        Dim spectrum() As Double = RunSpectrum(emu, ch)
        Assert.True(spectrum.Sum() > 0)
        Assert.Equal(spectrum.Sum(), CountsIn(spectrum, 970, 1030) + spectrum(2250))
        panel.energy_mode.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub DecaySelectorImportAddsPeaksAtTheCalibratedChannels()
        ClickRibbon("Energy")
        Dim ch As Integer
        Dim emu = Channel(OpenPanel(Of EnergyCtrl)().Address, ch)
        Dim conv As ConversionTools = emu.cfg.Config.Channel(ch).Conversions
        ' As the composer's Isotope Library button, the table's link and its nuclide lookup do.
        Dim composer As New SpectrumComposer(conv)
        Dim selector As New DecaySelector(New PeriodicTable(composer, conv))
        selector.Show()
        selector.DGW1.Columns.Add("Energy", "Energy (KeV)")
        selector.DGW1.Columns.Add("Intensity", "I %")
        selector.DGW1.Columns.Add("IntensityC", "I (Edit)")
        selector.DGW1.Rows.Add(1173.2, "99.85", 100.0)
        selector.DGW1.Rows.Add(1332.5, "99.98", 50.0)
        selector.DGW1.SelectAll()
        selector.Button1.PerformClick()
        selector.eres.Value = 2000
        selector.emineq.Value = CDec(Math.Round(conv.LSBToKeV(0), 3))
        selector.emaxeq.Value = CDec(Math.Round(conv.LSBToKeV(16383), 3))
        selector.Button4.PerformClick()
        selector.Close()

        Assert.Empty(Messages)
        Dim peaks As List(Of t_PeakElement) = composer.newSpect.peaks.OrderBy(Function(p) p.channel).ToList()
        Assert.Equal(2, peaks.Count)
        Assert.Equal(CInt(Math.Round(conv.KeVToLSB(1173.2))), peaks(0).channel)
        Assert.Equal(CInt(Math.Round(conv.KeVToLSB(1332.5))), peaks(1).channel)
        ' The strongest line gets 65535 counts, the others in proportion; 2 keV of resolution.
        Assert.Equal(65535, peaks(0).counts)
        Assert.InRange(peaks(1).counts, 32767, 32768)
        Assert.Equal(EnlargeTypeEnum.Gaussian, peaks(1).enlargeType)
        Assert.Equal(2 * 16383 / (conv.LSBToKeV(16383) - conv.LSBToKeV(0)), peaks(1).parametes(0), 3)
    End Sub

    <Fact>
    Public Sub GaussianShapeCreatedInTheEditorIsSentWithItsProbability()
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        Dim ch As Integer
        Dim emu = Channel(panel.Address, ch)
        panel.shape_mode.SelectedIndex = 4
        panel.Prob0.Value = 0
        panel.Prob2.Value = 0
        panel.Prob3.Value = 0
        panel.TabledControl1.SelectedTabPage = panel.XtraTabPage2

        Answer("ShapeEditor", Sub(f)
                                  DirectCast(f, ShapeEditor).shape_type.SelectedIndex = CustomShapeMode.Gaussian
                                  DirectCast(f, ShapeEditor).SimpleButton2.PerformClick()
                              End Sub)
        panel.SimpleButton1.PerformClick()
        panel.Prob1.Value = 20

        Assert.Empty(Steps)
        Assert.Empty(Messages)
        Dim shape As CustomShape = emu.cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1)
        Assert.True(shape.isValid)
        Assert.Equal(CustomShapeMode.Gaussian, shape.CustomShapeMode)
        Assert.Equal(20.0, shape.Probability)
        ' Every pulse takes shape 2: a Gaussian (sigma 50 samples) peaking 200 samples, 50 points
        ' of 16 ns, after the pulse starts at the trigger point; nothing rises at the start.
        Dim signal(emu.LoopbackSignalLen - 1) As Double
        emu.LoopbackGetSignal(signal, ch)
        Dim trig As Integer = signal.Length \ 10
        Dim peak As Integer = Array.IndexOf(signal, signal.Max())
        Assert.InRange(peak, trig + 48, trig + 52)
        Assert.True(signal(trig + 1) < signal.Max() / 100)
        panel.shape_mode.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub CsvShapeLoadedIsSentWithItsOwnSlotsProbability()
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        Dim ch As Integer
        Dim emu = Channel(panel.Address, ch)
        panel.shape_mode.SelectedIndex = 4
        panel.Prob0.Value = 0
        panel.Prob1.Value = 0
        panel.Prob3.Value = 0
        panel.Prob2.Value = 12
        panel.TabledControl1.SelectedTabPage = panel.XtraTabPage3
        ' 100 samples at 0, then 100 at full scale: high from 25 to 50 points after the start.
        Dim file As String = WriteFile("step.csv", Enumerable.Range(0, 200).Select(Function(i) If(i < 100, "0", "1000")).ToArray())

        AnswerFile(file)
        panel.SimpleButton4.PerformClick()

        Assert.Empty(Steps)
        Assert.Empty(Messages)
        Dim shape As CustomShape = emu.cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(2)
        Assert.Equal(CustomShapeMode.Custom, shape.CustomShapeMode)
        Assert.Equal(200, shape.length)
        Assert.Equal(12.0, shape.Probability)
        Dim signal(emu.LoopbackSignalLen - 1) As Double
        emu.LoopbackGetSignal(signal, ch)
        Dim trig As Integer = signal.Length \ 10
        Assert.True(signal.Max() > 0)
        Assert.Equal(0, signal(trig + 20), 6)
        Assert.Equal(signal.Max(), signal(trig + 40), 6)
        Assert.Equal(0, signal(trig + 55), 6)
        panel.shape_mode.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub EmptyOrBadFilesAreRefusedWithTheCodesMessage()
        ClickRibbon("Energy")
        Dim energy As EnergyCtrl = OpenPanel(Of EnergyCtrl)()
        Dim ch As Integer
        Dim emu = Channel(energy.Address, ch)
        Dim empty As String = WriteFile("empty.csv")
        Dim bad As String = WriteFile("bad.n42", "<RadInstrumentData><Spectrum><ChannelData>1 x 3</ChannelData></Spectrum></RadInstrumentData>")

        AnswerFile(empty)
        energy.SimpleButton7.PerformClick()
        AnswerFile(bad)
        energy.SimpleButton7.PerformClick()
        ClickRibbon("Shape")
        Dim shape As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        shape.shape_mode.SelectedIndex = 3
        shape.TabledControl1.SelectedTabPage = shape.XtraTabPage1
        AnswerFile(empty)
        shape.SimpleButton7.PerformClick()
        shape.shape_mode.SelectedIndex = 0

        Assert.Empty(Steps)
        Assert.Equal({"Invalid CSV File. Import aborted", "Invalid N42 File. Import aborted", "Invalid CSV File. Import aborted"}, Messages)
        Assert.DoesNotContain(emu.cfg.Config.Channel(ch).EnergyConfiguration.EnergySpectrumFile, {empty, bad})
        Assert.NotEqual(Path.GetFileNameWithoutExtension(empty), emu.cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(0).FrindlyName)
    End Sub

    <Fact>
    Public Sub ProbabilityBarsStillMoveAfterAnOutOfRangeProbability()
        ClickRibbon("Shape")
        Dim panel As ShapeCtrl = OpenPanel(Of ShapeCtrl)()
        Dim ch As Integer
        Dim emu = Channel(panel.Address, ch)
        panel.shape_mode.SelectedIndex = 4
        panel.Prob0.Value = 0
        panel.Prob1.Value = 0

        ' Above the 100 its bar allows: only highlighted, the bar stays.
        panel.Prob1.Value = 500
        Assert.Equal(Drawing.Color.LightYellow, panel.Prob1.BackColor)
        Assert.Equal(0, panel.Prob1t.Value)
        panel.Prob1t.Value = 5

        Assert.Equal(20D, panel.Prob1.Value)
        Assert.Equal(20.0, emu.cfg.Config.Channel(ch).ShapeConfiguration.CustomShape(1).Probability)
        panel.shape_mode.SelectedIndex = 0
    End Sub
End Class
