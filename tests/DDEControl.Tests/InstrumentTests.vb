''' <summary>
''' The Connection Assistant: listing, connecting, adding by address, disconnecting, activation.
''' Each test leaves the DEMO instrument selected, as the program starts.
''' </summary>
Public Class ConnectionTests
    Private Shared Function Assistant() As listofemulator
        ClickRibbon("Instrument Selector")
        Return OpenPanel(Of listofemulator)()
    End Function

    Private Shared Function Rows(panel As listofemulator) As List(Of listofemulator.GridUnboundModeViaCollectionRecord)
        Return Enumerable.Range(0, panel.GridView1.RowCount).Select(Function(i) DirectCast(panel.GridView1.GetRow(i), listofemulator.GridUnboundModeViaCollectionRecord)).ToList()
    End Function

    ''' <summary>Double-clicks the instrument's row, as the user connects to it.</summary>
    Friend Shared Sub DoubleClickRow(panel As listofemulator, id As String)
        Dim row As Integer = Rows(panel).FindIndex(Function(r) r.ID = id)
        Assert.True(row >= 0, "no row " & id)
        panel.GridControl1.CurrentCell = panel.GridControl1.Rows(row).Cells(1)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel.GridControl1, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Rescan lists the demo and the settings file's USB instruments with model, licence and bus address.</summary>
    <Fact>
    Public Sub RescanListsTheInstruments()
        Dim panel As listofemulator = Assistant()
        panel.SimpleButton3.PerformClick()
        Dim list = Rows(panel)
        Assert.Equal("NI05DEMO|DEMO|DEMO\\NI05DEMO", list(0).ID & "|" & list(0).ProductName & "|" & list(0).Address)
        Dim d001 = list.Find(Function(r) r.ID = "NI05D001")
        Assert.Equal("DT5800D rev. B(TRIAL)|USB3\\NI05D001", d001.ProductName & "|" & d001.Address)
        Assert.Equal("DT5850S rev. C(EXPIRED)", list.Find(Function(r) r.ID = "NI05S002").ProductName)
        Assert.Equal(CGV.GetCurrentEmulator, panel.LabelControl1.Text)
    End Sub

    ''' <summary>
    ''' A double-click connects and switches: the ribbon follows the model, the plot lists the
    ''' instrument, and the settings it had at the last exit come back (channels off).
    ''' </summary>
    <Fact>
    Public Sub ConnectSwitchesAndRestoresTheLastSettings()
        Dim main As DDEMainWin = MainWindow()
        Dim panel As listofemulator = Assistant()
        Using saved As New SavedSettings()
            Try
                DoubleClickRow(panel, "NI05D001")
                Assert.Equal("NI05D001", CGV.GetCurrentEmulator)
                Assert.StartsWith("Controlling: NI05D001 (", main.ConnectedInstrumentLabel.Caption)
                Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, main.BarButtonItem18.Visibility)
                Dim emu As EmulatorController = FindEmulatorBySN("NI05D001")
                emu.cfg.Config.Channel(0).EnergyConfiguration.Energy = 3210
                emu.cfg.Config.Channel(0).Enable = True
                main.SaveOnExit()
                emu.cfg.Config.Channel(0).EnergyConfiguration.Energy = 1000

                ' A single-channel model hides the correlated channels and the climatic cell.
                DoubleClickRow(panel, "NI05S002")
                Assert.False(main.RibbonPageGroup4.Visible)
                Assert.Equal(DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing, main.BarButtonItem18.Visibility)

                DoubleClickRow(panel, "NI05D001")
                Assert.Equal(3210, emu.cfg.Config.Channel(0).EnergyConfiguration.Energy)
                Assert.False(emu.cfg.Config.Channel(0).Enable)
                Assert.True(main.RibbonPageGroup4.Visible)
            Finally
                DoubleClickRow(panel, "NI05DEMO")
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Add... finds the Ethernet instrument at the settings file's address and lists it; a
    ''' wrong port is answered "Unable to locate the instrument.".
    ''' </summary>
    <Fact>
    Public Sub AddByIpListsTheEthernetInstrumentOrRefusesTheAddress()
        Dim panel As listofemulator = Assistant()
        Dim add As New AddByIp(panel)
        add.Show()
        Using replies As New ModalReplies(ModalReplies.Press("OK"))
            add.TextEdit1.Text = "127.0.0.1"
            add.CalcEdit1.Value = 8403
            add.SimpleButton1.PerformClick()
            WaitFor(Function() replies.Pending = 0)
            Assert.Equal({"Unable to locate the instrument."}, replies.Said)
        End Using
        Assert.True(add.IsDisposed)

        add = New AddByIp(panel)
        add.Show()
        add.TextEdit1.Text = "127.0.0.1"
        add.CalcEdit1.Value = 8402
        add.SimpleButton1.PerformClick()
        Dim e003 = Rows(panel).Find(Function(r) r.ID = "NI05E003")
        Assert.Equal("DT5850D rev. A(TRIAL)|Ethernet\\NI05E003", e003.ProductName & "|" & e003.Address)
    End Sub

    ''' <summary>Disconnect removes the instrument and falls back to the DEMO, which has no Disconnect.</summary>
    <Fact>
    Public Sub DisconnectFallsBackToTheDemo()
        Dim panel As listofemulator = Assistant()
        DoubleClickRow(panel, "NI05D001")
        Assert.True(panel.SimpleButton1.Visible)
        panel.SimpleButton1.PerformClick()
        Assert.Null(FindEmulatorBySN("NI05D001"))
        Assert.Equal("NI05DEMO", CGV.GetCurrentEmulator)
        Assert.False(panel.SimpleButton1.Visible)
        Assert.False(Rows(panel).Find(Function(r) r.ID = "NI05D001").Connect)
    End Sub

    ''' <summary>The activation window shows the instrument not activated, and a code is refused.</summary>
    <Fact>
    Public Sub ActivationIsNotGrantedAndCodesAreRefused()
        MainWindow()
        Dim form As activation = DDE_Control.My.MyProject.Forms.activation
        form.Show()
        Try
            Assert.Equal(CGV.GetCurrentEmulator, form.instrument.Text)
            Assert.StartsWith("Not activated.", form.status.Text)
            Using replies As New ModalReplies(ModalReplies.Press("OK"))
                form.TextEdit1.Text = "0123-4567-89AB"
                form.SimpleButton1.PerformClick()
                WaitFor(Function() replies.Pending = 0)
                Assert.Equal({"The activation code has been refused by the instrument."}, replies.Said)
            End Using
            Assert.StartsWith("Not activated.", form.status.Text)
        Finally
            form.Close()
        End Try
    End Sub
End Class
