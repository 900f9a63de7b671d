#Disable Warning BC42105 ' La funzione tronca un valore senza restituirlo

Partial Public Class DDEMainWin
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The widget area: each ribbon button below opens a panel in it by a widget name and an
    ''' address, the bare serial for instrument panels or "SN\\CHn" for a channel.
    ''' </summary>
    Private User1 As New UserControl1
    ''' <summary>
    ''' The plot area, public so other parts of the program can reach it; the plot-mode, zoom, scale
    ''' and run buttons below act on it.
    ''' </summary>
    Public User2 As New multiplot
    ''' <summary>
    ''' Path of the last configuration file opened or saved. While empty, Save asks for a file; once
    ''' set, Save overwrites it without asking.
    ''' </summary>
    Private currentPath As String
    ''' <summary>
    ''' Exists only while the server switch is on; it is cleared to Nothing when the switch goes
    ''' off.
    ''' </summary>
    Private httpSERVER As Bend.Util.ServerHTTPControl

    ''' <summary>
    ''' Set while UpdateMainformControls copies the stored channel states into the CH1ON and CH2ON
    ''' checkboxes. The feedback and acquisition handlers return early while it is True, so those
    ''' programmatic changes are not written back to the instrument.
    ''' </summary>
    Private preventUpdate = False

    ''' <summary>
    ''' A shared constructor runs once, before the first DDEMainWin is built, so the skins are
    ''' registered before any ribbon form is skinned.
    ''' </summary>
    Shared Sub New()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
    End Sub

    ''' <summary>
    ''' Makes NewCurrentSN the instrument the whole window works on. Every panel except the
    ''' connection panel is closed first, because the open panels are bound to the old instrument's
    ''' addresses.
    ''' </summary>
    Public Sub EmulatorHasBeenUpdated(ByVal NewCurrentSN As String)
        User1.CloseAllWidgetExcept("connection", "connection")


        ' Set before the lookup below, because FindEmulatorBySN(CGV.GetCurrentEmulator) reads this
        ' value.
        CGV.selectedSN = NewCurrentSN
        User2.RelistEmulator()

        Dim hello As EmulatorController = FindEmulatorBySN(CGV.GetCurrentEmulator)
        ' The button opened by BarButtonItem18, the temperature panel, is shown only for a DT5800D
        ' or the DEMO instrument. For any other model it stays visible only while the ribbon is
        ' being customized.
        If hello.cfg.Config.InstrumentVersion = InstrumentVersion.DT5800D Or hello.cfg.Config.InstrumentVersion = InstrumentVersion.DEMO Then
            BarButtonItem18.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItem18.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        End If

        ' RibbonPageGroup4 is hidden for the DT5800S, DT5850S and DT4800 models and shown for all
        ' others.
        If hello.cfg.Config.InstrumentVersion = InstrumentVersion.DT5800S Or hello.cfg.Config.InstrumentVersion = InstrumentVersion.DT5850S Or hello.cfg.Config.InstrumentVersion = InstrumentVersion.DT4800 Then
            RibbonPageGroup4.Visible = False
        Else
            RibbonPageGroup4.Visible = True
        End If

        SelectPlotEmulator(CGV.GetCurrentEmulator, "")


    End Sub

    ''' <summary>
    ''' Saves the configuration of every known instrument when the window is disposed, so the next
    ''' LoadOnConnect finds it.
    ''' </summary>
    Private Sub DDEMainWin_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        SaveOnExit()


    End Sub

    ''' <summary>
    ''' Builds the system, registers the demo instrument over USB3 and selects it, so there is
    ''' always a current instrument when the window opens.
    ''' </summary>
    Private Sub DDEMainWin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeSystem()
        AddEmulator("NI05DEMO", ConnectionMode.USB3)

        ' User1 is added first, so Controls.Item(0) below is the widget area, and it is given a
        ' minimum size of 250 by 100.
        TableLayoutPanel1.Controls.Add(User1)
        TableLayoutPanel1.Controls.Add(User2)
        TableLayoutPanel1.Controls.Item(0).MinimumSize = New Size(250, 100)
        User1.Dock = DockStyle.Fill
        User2.Dock = DockStyle.Fill


        ' The connection panel is opened before the demo is selected, because
        ' EmulatorHasBeenUpdated closes every other panel but keeps this one.
        User1.OpenCloseWidget("connection", "connection", True)
        EmulatorHasBeenUpdated("NI05DEMO")
    End Sub


    Private Sub TableLayoutPanel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub


    ''' <summary>
    ''' The per-channel panel buttons share one pattern: they open the panel for each channel
    ''' checked in controlCH1 and controlCH2. Both checked opens two panels, and neither checked
    ''' opens none.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        If controlCH1.Checked Then
            User1.OpenCloseWidget("general", CGV.GetCurrentCh(0), True)

        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("general", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("energy", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("energy", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("shape", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("shape", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("time", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("time", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("noise", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("noise", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("baseline", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("baseline", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("rand", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("rand", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        DebugWin.Show()
    End Sub

    ''' <summary>
    ''' The digital I/O panel takes the bare serial address, because it configures the instrument
    ''' and not a channel.
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        User1.OpenCloseWidget("digitalio", CGV.GetCurrentEmulator, True)
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("energycal", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("energycal", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Opens the correlation panel on the bare serial address; that panel parses the serial
        ' from it.
        User1.OpenCloseWidget("correlationmain", CGV.GetCurrentEmulator, True)
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        ' The three correlated-channel panels use GetCurrentChCor, which gives the address of
        ' channel index 2, the virtual channel shared by the correlated channels.
        User1.OpenCloseWidget("energy_cor", CGV.GetCurrentChCor(), True)
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        User1.OpenCloseWidget("time_cor", CGV.GetCurrentChCor, True)

    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        User1.OpenCloseWidget("rand_cor", CGV.GetCurrentChCor(), True)

    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        User1.OpenCloseWidget("temperature", CGV.GetCurrentEmulator, True)

    End Sub

    Private Sub BarButtonItem19_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
#Enable Warning BC42105 ' La funzione tronca un valore senza restituirlo
        ' Each of the realtime plot buttons and the rate history button switch the plot area to
        ' one fixed layout.
        User2.RelayoutPlot(multiplot.plotMode.RealtimeEnergyOnly)
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        User2.RelayoutPlot(multiplot.plotMode.RealtimeSignalOnly)

    End Sub


    Private Sub BarButtonItem21_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        User2.RelayoutPlot(multiplot.plotMode.RealtimeEnergySignal)
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        User1.OpenCloseWidget("connection", "connection", True)
    End Sub





    ''' <summary>
    ''' Tag works as a 0/1 flag. At 0 the click locks panels open and sets Tag to 1; at 1 it
    ''' restores auto-close and sets Tag to 0. The icon and caption follow the new state.
    ''' </summary>
    Private Sub BarButtonItem25_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        If BarButtonItem25.Tag = 0 Then
            BarButtonItem25.LargeGlyph = My.Resources.lock_close
            BarButtonItem25.Caption = "Keep Open Tab"
            BarButtonItem25.Tag = 1
            User1.ModeKeepOpened = True
        Else
            BarButtonItem25.LargeGlyph = My.Resources.lock_open
            BarButtonItem25.Caption = "Auto Close Tab"
            BarButtonItem25.Tag = 0

            User1.ModeKeepOpened = False

        End If

    End Sub


    ''' <summary>
    ''' Save reuses currentPath when it is set. The dialog is shown only when no file has been
    ''' opened or saved yet, and cancelling it leaves without writing.
    ''' </summary>
    Private Sub _menuSaveCfg_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _menuSaveCfg.ItemClick
        If currentPath = "" Then
            SaveFileDialog1.Filter = "DDE configuration File (*.dde)|*.dde"
            If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            currentPath = SaveFileDialog1.FileName
        End If


        ' Writes the whole binary-serialized GeneralSettings of the selected instrument. With
        ' append set to False, an existing file is replaced.
        Dim bin As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim stream As New IO.MemoryStream()
        Dim aux As GeneralSettings
        aux = FindEmulatorBySN(CGV.selectedSN).cfg.Config
        bin.Serialize(stream, aux)
        My.Computer.FileSystem.WriteAllBytes(currentPath, stream.ToArray, False)


    End Sub

    ''' <summary>
    ''' Loads a .dde file into the selected instrument. currentPath takes the chosen name before the
    ''' file is read, so a later Save writes to it even if this load fails.
    ''' </summary>
    Private Sub _menuLoadCfg_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles _menuLoadCfg.ItemClick
        OpenFileDialog1.Filter = "DDE configuration File (*.dde)|*.dde"
        Dim aux As GeneralSettings
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            currentPath = OpenFileDialog1.FileName
            ' Every panel is closed before the load, so no open panel keeps showing values from
            ' before it.
            User1.CloseAllWidgetExcept("", "")
            Try
                Dim bin As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                ' SettingsBinder rejects any type outside the GeneralSettings set. The stream then
                ' fails, and the Catch below reports it.
                bin.Binder = New SettingsBinder()
                Dim saveFile() As Byte = My.Computer.FileSystem.ReadAllBytes(currentPath)
                aux = bin.Deserialize(New IO.MemoryStream(saveFile))

                For Each Emu In Emulator
                    If Emu.cfg.Config.SerialNumber = CGV.selectedSN Then
                        ' Only Channel, CorrelationConfiguration and GlobalConfiguration are
                        ' copied, and only when the file's InstrumentVersion equals the
                        ' instrument's. A file from another model changes nothing and shows no
                        ' message. Only the in-memory configuration changes here.
                        If aux.InstrumentVersion = Emu.cfg.Config.InstrumentVersion Then
                            Emu.cfg.Config.Channel = aux.Channel
                            Emu.cfg.Config.CorrelationConfiguration = aux.CorrelationConfiguration
                            Emu.cfg.Config.GlobalConfiguration = aux.GlobalConfiguration

                        End If
                    End If
                Next

            Catch efp As Exception
                MsgBox("The input settings file is not valid. Exception: " & efp.Message, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)
            End Try

        End If
    End Sub

    Private Sub BarButtonItem28_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        If (MsgBox("Are you sure you want to close the application?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Save As always asks for a file, then makes it the current path, so later Save clicks write
    ''' to the same file.
    ''' </summary>
    Private Sub BarButtonItem27_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        SaveFileDialog1.Filter = "DDE configuration File (*.dde)|*.dde"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            currentPath = SaveFileDialog1.FileName
            Dim bin As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim stream As New IO.MemoryStream()
            Dim aux As GeneralSettings
            aux = FindEmulatorBySN(CGV.selectedSN).cfg.Config
            bin.Serialize(stream, aux)
            My.Computer.FileSystem.WriteAllBytes(currentPath, stream.ToArray, False)
        End If
    End Sub

    ''' <summary>
    ''' After confirmation, every panel is closed and the selected instrument's configuration is
    ''' rebuilt with Allocate.
    ''' </summary>
    Private Sub BarButtonItem26_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem26.ItemClick

        If (MsgBox("All settings will be restored to default. Would you like to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)) = MsgBoxResult.Yes Then
            User1.CloseAllWidgetExcept("", "")
            For Each Emu In Emulator
                If Emu.cfg.Config.SerialNumber = CGV.selectedSN Then
                    Emu.cfg.Allocate()
                End If
            Next


        End If
    End Sub

    ''' <summary>
    ''' Tag alternates between 0 and 1, the caption follows it, and the new Tag value is passed as
    ''' the zoom mode.
    ''' </summary>
    Private Sub BarButtonItem32_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        If (BarButtonItem32.Tag = 0) Then
            BarButtonItem32.Caption = "   Area   "
            BarButtonItem32.Tag = 1

        Else
            BarButtonItem32.Caption = "Horizontal"
            BarButtonItem32.Tag = 0
        End If

        User2.SetZoomMode(CInt(BarButtonItem32.Tag))
    End Sub

    Private Sub BarButtonItem29_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        User2.ZoomToFit()
    End Sub

    ''' <summary>
    ''' Same 0/1 toggle as the zoom button. The new Tag is passed to SetVLogLin; at Tag 1 the
    ''' caption reads "Linear Scale", at 0 "Log Scale".
    ''' </summary>
    Private Sub BarButtonItem31_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        If (BarButtonItem31.Tag = 0) Then
            BarButtonItem31.Caption = "Linear Scale"
            BarButtonItem31.Tag = 1

        Else
            BarButtonItem31.Caption = "Log Scale"
            BarButtonItem31.Tag = 0
        End If

        User2.SetVLogLin(CInt(BarButtonItem31.Tag))
    End Sub

    ''' <summary>
    ''' Tag 1 means frozen: DisableRun becomes True and the button offers "Run". Tag 0 clears
    ''' DisableRun and offers "Freeze" again.
    ''' </summary>
    Private Sub BarButtonItem33_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick

        If (BarButtonItem33.Tag = 0) Then
            BarButtonItem33.Caption = "  Run  "
            BarButtonItem33.LargeGlyph = My.Resources.play
            BarButtonItem33.Tag = 1

        Else
            BarButtonItem33.Caption = "Freeze"
            BarButtonItem33.LargeGlyph = My.Resources._stop
            BarButtonItem33.Tag = 0
        End If
        User2.DisableRun = CBool(BarButtonItem33.Tag)
    End Sub

    ''' <summary>
    ''' Points the plot area at an instrument; EmulatorHasBeenUpdated passes an empty CHconfig.
    ''' </summary>
    Public Sub SelectPlotEmulator(Name As String, CHconfig As String)
        User2.SelectEmulator(Name, CHconfig)


    End Sub

    ''' <summary>
    ''' A one-channel instrument gets a single one-touch panel for channel index 0. Any other
    ''' channel count gets panels for indexes 0 and 1.
    ''' </summary>
    Private Sub BarButtonItem35_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem35.ItemClick

        If FindEmulatorBySN(CGV.GetCurrentEmulator).cfg.Config.NChannels = 1 Then
            User1.OpenCloseWidget("onetouch", CGV.GetCurrentCh(0), True)
        Else
            User1.OpenCloseWidget("onetouch", CGV.GetCurrentCh(0), True)
            User1.OpenCloseWidget("onetouch", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem36_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem36.ItemClick
        User1.OpenCloseWidget("adcmux", CGV.GetCurrentEmulator, True)
    End Sub

    ''' <summary>
    ''' Reuses the splash form as an about box. It shows the credits, the button and the product
    ''' version, each label on a black background with alpha 55 so the splash image shows through.
    ''' </summary>
    Private Sub BarButtonItem37_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem37.ItemClick
        splash.credits.Visible = True
        splash.Button1.Visible = True
        splash.ver.Visible = True
        splash.ver.Text = "Software version: " + Application.ProductVersion
        splash.credits.Text = "This software and the Detector Emulator has been designed by Alex Sample," & vbCrLf &
                              " Robin Example, Kim Placeholder." & vbCrLf &
                              "The system, the algorithms used for the emulation," & vbCrLf &
                              "the software and firmware modules are intelectual property of people above" & vbCrLf &
                                "and TelsaLio S.R.L."

        splash.credits.BackColor = Color.FromArgb(55, 0, 0, 0)
        splash.ver.BackColor = Color.FromArgb(55, 0, 0, 0)
        splash.ShowDialog()


    End Sub

    ''' <summary>
    ''' Writes one file per known instrument, named after its serial number, in the RENVOLOR\.config
    ''' folder under the user's application data. A serial NI05DEMO gives
    ''' ...\RENVOLOR\.config\NI05DEMO.dde. An existing file is overwritten.
    ''' </summary>
    Public Sub SaveOnExit()
        For Each Emu In Emulator
            Dim Config As GeneralSettings = Emu.cfg.Config
            Dim bin As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim stream As New IO.MemoryStream()
            bin.Serialize(stream, Config)
            Dim savefile As String
            Try
                ' MkDir throws when the folder already exists. The empty Catch lets every save
                ' after the first one go on.
                MkDir(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\.config")
            Catch expt As Exception

            End Try

            savefile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\.config\" + Config.SerialNumber + ".dde"

            My.Computer.FileSystem.WriteAllBytes(savefile, stream.ToArray, False)
        Next

    End Sub

    ''' <summary>
    ''' Reads the file SaveOnExit wrote for SerialNumber. If that file does not exist, nothing
    ''' happens and no message is shown.
    ''' </summary>
    Public Sub LoadOnConnect(SerialNumber As String, do_not_apply As Boolean)
        Dim savefile As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\.config\" + SerialNumber + ".dde"
        Dim aux As GeneralSettings

        If System.IO.File.Exists(savefile) Then
            Try
                User1.CloseAllWidgetExcept("connection", "connection")
                Dim bin As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                bin.Binder = New SettingsBinder()
                Dim saveBytes() As Byte = My.Computer.FileSystem.ReadAllBytes(savefile)
                aux = bin.Deserialize(New IO.MemoryStream(saveBytes))

                ' The file is chosen by SerialNumber, while the settings go to the instrument
                ' whose serial equals CGV.selectedSN. They are copied only when the saved
                ' InstrumentVersion matches.
                For Each Emu In Emulator
                    If Emu.cfg.Config.SerialNumber = CGV.selectedSN Then
                        If aux.InstrumentVersion = Emu.cfg.Config.InstrumentVersion Then
                            Emu.cfg.Config.Channel = aux.Channel
                            Emu.cfg.Config.CorrelationConfiguration = aux.CorrelationConfiguration
                            Emu.cfg.Config.GlobalConfiguration = aux.GlobalConfiguration
                            ' Every restored channel is set to disabled, so a sent configuration
                            ' leaves all outputs off until the user enables them.
                            For I = 0 To Emu.cfg.Config.Channel.Length - 1
                                Emu.cfg.Config.Channel(I).Enable = False
                            Next

                            ' When do_not_apply is True, the settings stay in memory; otherwise
                            ' Update_All sends the whole configuration to the device.
                            If do_not_apply = False Then
                                Emu.Update_All()
                            End If
                        End If
                    End If
                Next

            Catch efp As Exception
                MsgBox("Last configuration file: " & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\RENVOLOR\.config\" + SerialNumber + ".dde is corrupted. It will be not loaded and overwrite on exit", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)
            End Try


        End If

    End Sub

    Private Sub BarButtonItem38_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem38.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("energycal", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then
            User1.OpenCloseWidget("energycal", CGV.GetCurrentCh(1), True)
        End If
    End Sub

    Private Sub BarButtonItem39_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        User2.RelayoutPlot(multiplot.plotMode.RateHistory)

    End Sub

    Private Sub BarButtonItem40_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        User1.OpenCloseWidget("awg", CGV.GetCurrentCh(0), True)

    End Sub

    Private Sub BarButtonItem41_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem41.ItemClick
        User1.OpenCloseWidget("awg", CGV.GetCurrentCh(1), True)

    End Sub

    ''' <summary>
    ''' Copies the enable state of channels 0 and 1 of the current instrument into the two ribbon
    ''' checkboxes. The guard stops their CheckedChanged handlers from sending the values straight
    ''' back.
    ''' </summary>
    Public Sub UpdateMainformControls() 'sends the current user status from specified input channel

        Dim SelCH As String
        Dim SN As String
        Dim CH As Integer

        preventUpdate = True

        SelCH = CGV.GetCurrentCh(0)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        CH1ON.Checked = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable

        SelCH = CGV.GetCurrentCh(1)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        CH2ON.Checked = FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable

        preventUpdate = False
    End Sub

    ''' <summary>
    ''' Writes both checkboxes back, not only the one that changed, and sends Update_Generals once
    ''' per channel. So any CH1ON or CH2ON change updates two channels.
    ''' </summary>
    Public Sub UpdateMainformControlsFeedback() 'sends the current user status from specified input channel

        Dim SelCH As String
        Dim SN As String
        Dim CH As Integer

        If preventUpdate = True Then Exit Sub

        SelCH = CGV.GetCurrentCh(0)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable = CH1ON.Checked

        FindEmulatorBySN(SN).Update_Generals(CH)

        SelCH = CGV.GetCurrentCh(1)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        FindEmulatorBySN(SN).cfg.Config.Channel(CH).Enable = CH2ON.Checked
        FindEmulatorBySN(SN).Update_Generals(CH)


    End Sub

    Private Sub CH1ON_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CH1ON.CheckedChanged

        UpdateMainformControlsFeedback()
    End Sub

    Private Sub CH2ON_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CH2ON.CheckedChanged
        UpdateMainformControlsFeedback()
    End Sub

    Private Sub BarButtonItem42_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem42.ItemClick
        If controlCH1.Checked Then
            User1.OpenCloseWidget("treset", CGV.GetCurrentCh(0), True)
        End If
        If controlCH2.Checked Then

            User1.OpenCloseWidget("treset", CGV.GetCurrentCh(1), True)
        End If

    End Sub

    Private Sub BarButtonItem43_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem43.ItemClick
        Dim frm As New ratefilewin(CGV.GetCurrentCh(0))
        frm.Show()


    End Sub

    ''' <summary>
    ''' The server is started only for a port above 10 and below 65000. For example, 8080 starts it
    ''' and 80000 shows the warning. Switching off stops and releases the server; if none exists, it
    ''' returns early.
    ''' </summary>
    Private Sub BarToggleSwitchItem2_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarToggleSwitchItem2.CheckedChanged
        If BarToggleSwitchItem2.Checked Then

            httpSERVER = New Bend.Util.ServerHTTPControl

            Dim serverport As Integer = BarEditItem1.EditValue
            If serverport > 10 And serverport < 65000 Then
                httpSERVER.Start(serverport)
            Else
                MsgBox("Invalid server port", MsgBoxStyle.Exclamation)
            End If
        Else
            If IsNothing(httpSERVER) Then Exit Sub
            httpSERVER.StopServer()
            httpSERVER = Nothing
        End If


    End Sub

    Private Sub BarButtonItem44_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem44.ItemClick
        User1.OpenCloseWidget("mcaprev", CGV.GetCurrentEmulator, True)
    End Sub

    Private Sub BarButtonItem45_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem45.ItemClick
        User1.OpenCloseWidget("mcatrigger", CGV.GetCurrentEmulator, True)
    End Sub

    Private Sub BarButtonItem46_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem46.ItemClick
        User1.OpenCloseWidget("mcafilter", CGV.GetCurrentEmulator, True)
    End Sub

    ''' <summary>
    ''' Tag 1 means the acquisition runs. Each click flips Run_NStop between 1 and 0, sends it with
    ''' Update_ADC_in, and makes the caption offer the opposite action.
    ''' </summary>
    Private Sub BarButtonItem47_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem47.ItemClick
        Dim SelCH As String
        Dim SN As String
        Dim CH As Integer

        If preventUpdate = True Then Exit Sub

        SelCH = CGV.GetCurrentCh(0)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        If (BarButtonItem47.Tag = 1) Then
            BarButtonItem47.Caption = "Start"
            BarButtonItem47.LargeGlyph = My.Resources.play
            BarButtonItem47.Tag = 0
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.RunControl.Run_NStop = 0
            FindEmulatorBySN(SN).Update_ADC_in()
        Else
            BarButtonItem47.Caption = "Suspend"
            BarButtonItem47.LargeGlyph = My.Resources._stop
            BarButtonItem47.Tag = 1
            FindEmulatorBySN(SN).cfg.Config.MCAChannel.RunControl.Run_NStop = 1
            FindEmulatorBySN(SN).Update_ADC_in()
        End If
        User2.DisableRun = CBool(BarButtonItem33.Tag)


    End Sub

    Private Sub BarButtonItem48_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem48.ItemClick
        Dim SelCH As String
        Dim SN As String
        Dim CH As Integer

        If preventUpdate = True Then Exit Sub

        SelCH = CGV.GetCurrentCh(0)
        GetSNandCHFromAddressString(SelCH, SN, CH)
        ' Clears the spectrum of the current instrument, found through the serial part of its
        ' channel 0 address.
        FindEmulatorBySN(SN).ResetSpectrum()

    End Sub

    Private Sub BarButtonItem51_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem51.ItemClick
        Dim SelCH As String
        Dim SN As String
        Dim CH As Integer

        If preventUpdate = True Then Exit Sub

        SelCH = CGV.GetCurrentCh(0)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        SaveFileDialog1.Filter = "DDE Spectrum (*.des)|*.des"

        If (SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Dim sw As New IO.StreamWriter(SaveFileDialog1.FileName)
            Dim tosave As String = ""
            ' The values of the spectrum at index SelectedSpectrum are joined with commas into one
            ' line. The whole line is AES-encrypted before it is written, so the .des file holds
            ' one encrypted text line.
            tosave = String.Join(",", FindEmulatorBySN(SN).cfg.Config.MCAChannel.Spectra(FindEmulatorBySN(SN).cfg.Config.MCAChannel.SelectedSpectrum).Spectrum)

            sw.WriteLine(DDE_Control.Globals.AES_Encrypt(tosave, "YOUR_ENCRYPTION_KEY"))


            sw.Close()
            MsgBox("Spectrum Exported", MsgBoxStyle.Information)

        End If

    End Sub

    ''' <summary>
    ''' Shows msg in the status bar item of the ribbon form.
    ''' </summary>
    Public Sub UpdateMessageStatus(msg As String)
        Messages.Caption = msg

    End Sub

    Private Sub BarButtonItem52_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem52.ItemClick
        Dim SelCH As String
        Dim SN As String
        Dim CH As Integer

        If preventUpdate = True Then Exit Sub

        SelCH = CGV.GetCurrentCh(0)
        GetSNandCHFromAddressString(SelCH, SN, CH)

        SaveFileDialog1.Filter = "Coma Separated Values (*.csv)|*.csv"

        If (SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then


            ' The waveform count comes from BarEditItem2 and the flag from BarToggleSwitchItem3.
            ' The alert only announces the start; StartAverage on the plot area does the
            ' acquisition into the chosen CSV file.
            AlertControl1.Show(Me, "Data Acquisition", "Starting acquisition of " & BarEditItem2.EditValue & " waveforms")
            User2.StartAverage(SaveFileDialog1.FileName, BarEditItem2.EditValue, BarToggleSwitchItem3.Checked)

        End If
    End Sub

    Private Sub DDEMainWin_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub DDEMainWin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub BarButtonItem53_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem53.ItemClick
        User1.OpenCloseWidget("clkman", CGV.GetCurrentEmulator, True)

    End Sub

    ''' <summary>
    ''' A .dde file may name only the types a GeneralSettings is made of: the program's and the
    ''' SDK's own, the framework's plain values, lists of these and the Image field's type.
    ''' </summary>
    Private Class SettingsBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' Called for each type named in a .dde stream. Type.GetType is called with throwOnError
        ''' True, so an unknown type throws; a known type outside the allowed set raises
        ''' SerializationException, and the stream is not read.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            Dim t As Type = Type.GetType(typeName & ", " & assemblyName, True)
            If Allowed(t) Then
                Return t
            End If
            Throw New System.Runtime.Serialization.SerializationException("Type not allowed in a configuration file: " & typeName)
        End Function

        ''' <summary>
        ''' Arrays are judged by their element type, and generics only as List(Of T) with an allowed
        ''' T. For example, List(Of Double()) passes through List, then the array, then Double,
        ''' which is primitive. A Dictionary(Of String, Integer) is rejected because it is not a
        ''' List.
        ''' </summary>
        Private Shared Function Allowed(t As Type) As Boolean
            If t.IsArray Then
                Return Allowed(t.GetElementType())
            End If
            If t.IsGenericType Then
                Return t.GetGenericTypeDefinition() Is GetType(List(Of )) And Allowed(t.GetGenericArguments()(0))
            End If
            ' Any other type passes only if it comes from the assembly of GeneralSettings or of
            ' HWVersion, or is a primitive, String or Image.
            Return t.Assembly Is GetType(GeneralSettings).Assembly Or t.Assembly Is GetType(HWVersion).Assembly Or t.IsPrimitive Or t Is GetType(String) Or t Is GetType(Image)
        End Function
    End Class

End Class
