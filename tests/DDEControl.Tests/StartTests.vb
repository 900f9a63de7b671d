''' <summary>
''' Answers, from a timer, the modal windows the program opens (message boxes, file dialogs, the
''' About box), in order, as a user would; the texts of the message boxes answered are kept.
''' </summary>
Friend NotInheritable Class ModalReplies
    Implements IDisposable
    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents Timer As New Timer With {.Interval = 50}
    Public ReadOnly Said As New List(Of String)

    Sub New(ParamArray replies() As Action(Of Form))
        For Each reply In replies
            Me.replies.Enqueue(reply)
        Next
        Timer.Start()
    End Sub

    ''' <summary>Replies still waiting for their window.</summary>
    ReadOnly Property Pending As Integer
        Get
            Return replies.Count
        End Get
    End Property

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If Not f.Modal OrElse Not f.Visible OrElse Not seen.Add(f) Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If text IsNot Nothing Then Said.Add(CStr(text.GetValue(f)))
            ' Outside the tick, so a window the reply opens is answered by a later tick.
            Dim reply As Action(Of Form) = If(replies.Count > 0, replies.Dequeue(), Sub(w) w.Close())
            f.BeginInvoke(reply, f)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub

    ''' <summary>Clicks the window's button with this caption.</summary>
    Shared Function Press(caption As String) As Action(Of Form)
        Return Sub(f) FindAll(Of Button)(f).Find(Function(b) b.Text = caption).PerformClick()
    End Function

    ''' <summary>Types the path as the file name of a file dialog and confirms it.</summary>
    Shared Function Choose(path As String) As Action(Of Form)
        Return Sub(f)
                   FindAll(Of ComboBox)(f).Find(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   FindAll(Of Button)(f).Find(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>Opens the application menu ("File") and clicks its item with this caption.</summary>
    Shared Sub ClickMenu(caption As String)
        Dim main As DDEMainWin = MainWindow()
        FindAll(Of Button)(main).Find(Function(b) b.Text = "File").PerformClick()
        Dim menu As ContextMenuStrip = GetType(DevExpress.XtraBars.Ribbon.PopupMenuBase).GetField("menu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main.ApplicationMenu1)
        Dim item As ToolStripItem = menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = caption)
        menu.Close()
        item.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Pumps the window's messages (timers included) until done or about a second has passed.</summary>
    Shared Sub WaitFor(done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(1)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Class

Public Class StartTests
    ''' <summary>J01: the start window controls the DEMO instrument and plots its live loop-back spectrum.</summary>
    <Fact>
    Public Sub StartShowsTheDemoInstrumentAndItsLiveSpectrum()
        Dim main As DDEMainWin = MainWindow()
        Assert.Equal("NI05DEMO", CGV.GetCurrentEmulator)
        Assert.StartsWith("RENVOLOR Digital Detector Emulator Control Software", main.Text)
        Dim tiles As New List(Of String)
        For Each c As DevExpress.XtraBars.Navigation.TileNavCategory In FindAll(Of DevExpress.XtraBars.Navigation.TileNavPane)(main.User2)(0).Categories
            If c.Caption = "NI05DEMO" Then tiles.AddRange(c.Items.Select(Function(i) i.Caption))
        Next
        Assert.Equal({"CH 1", "CH 2", "CH ALL", "ANALOG INPUT"}, tiles)

        ClickRibbon("Spectrum Only")
        main.SelectPlotEmulator("NI05DEMO", "")
        ClickRibbon("General Settings")
        Dim general As ChMainCtrl = OpenPanel(Of ChMainCtrl)()
        general.ToggleSwitch1.IsOn = True
        Try
            Dim plot As Gigasoft.ProEssentials.Pesgo = FindAll(Of Gigasoft.ProEssentials.Pesgo)(main.User2)(0)
            Dim peak As Integer = 0
            ModalReplies.WaitFor(Function()
                                     For i As Integer = 0 To plot.PeData.Points - 1
                                         If plot.PeData.Y(0, i) > plot.PeData.Y(0, peak) Then peak = i
                                     Next
                                     Return plot.PeData.Y(0, peak) > 0
                                 End Function)
            ' Bins of 4 LSB: the pulses of the default energy land at its bin.
            Dim energy As Double = FindEmulatorBySN("NI05DEMO").cfg.Config.Channel(0).EnergyConfiguration.Energy
            Assert.True(plot.PeData.Y(0, peak) > 0, "no live spectrum")
            Assert.InRange(plot.PeData.X(0, peak), energy - 8, energy + 8)
        Finally
            general.ToggleSwitch1.IsOn = False
        End Try
    End Sub

    ''' <summary>J03: About shows the splash with the version and the credits, and its button closes it.</summary>
    <Fact>
    Public Sub AboutShowsVersionAndCredits()
        Dim ver As String = Nothing, credits As String = Nothing
        Using replies As New ModalReplies(Sub(f)
                                              Dim about As splash = DirectCast(f, splash)
                                              ver = If(about.ver.Visible, about.ver.Text, Nothing)
                                              credits = about.credits.Text
                                              about.Button1.PerformClick()
                                          End Sub)
            ModalReplies.ClickMenu("About")
            Assert.Equal(0, replies.Pending)
        End Using
        Assert.StartsWith("Software version: ", ver)
        Assert.Contains("TelsaLio S.R.L.", credits)
    End Sub

    ''' <summary>
    ''' J11: the CH 1 / CH 2 selectors choose the channels a settings button opens; with Auto Close Tab
    ''' a panel of another type closes the others, with Keep Open Tab they stay; in correlation mode
    ''' Same the second channel has no panels of its own.
    ''' </summary>
    <Fact>
    Public Sub ChannelSelectorsAndAutoCloseTab()
        Dim main As DDEMainWin = MainWindow()
        Dim cfg As EmulatorConfig = FindEmulatorBySN(CGV.GetCurrentEmulator).cfg
        main.controlCH2.Checked = True
        Dim unexpected As New ModalReplies()
        Try
            ClickRibbon("Energy")
            Assert.Equal({CGV.GetCurrentCh(0), CGV.GetCurrentCh(1)}, FindAll(Of EnergyCtrl)(main).Select(Function(p) p.Address))
            ClickRibbon("Noise")
            Assert.Empty(FindAll(Of EnergyCtrl)(main))
            Assert.Equal(2, FindAll(Of NoiseCtrl)(main).Count)

            ClickRibbon("Auto Close Tab")
            main.controlCH1.Checked = False
            ClickRibbon("Energy")
            Assert.Equal(2, FindAll(Of NoiseCtrl)(main).Count)
            Assert.Equal({CGV.GetCurrentCh(1)}, FindAll(Of EnergyCtrl)(main).Select(Function(p) p.Address))

            cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Same
            ClickRibbon("Shape")
            Assert.Empty(FindAll(Of ShapeCtrl)(main))
            Assert.Empty(unexpected.Said)
        Finally
            unexpected.Dispose()
            cfg.Config.CorrelationConfiguration.CorrelationMode = CorrelationMode.Disabled
            If FindAll(Of Button)(main).Exists(Function(b) b.Text = "Keep Open Tab") Then ClickRibbon("Keep Open Tab")
            main.controlCH1.Checked = True
            main.controlCH2.Checked = False
        End Try
    End Sub
End Class
