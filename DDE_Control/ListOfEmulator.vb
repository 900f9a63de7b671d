' Lists discovered emulator instruments in a DevExpress grid, lets the user pick one to control,
' and keeps each connected row's status LED current. Relist rebuilds the records array from the
' discovery results with a fixed demo entry always first, binds it to the grid and restores the
' highlighted selection. Connect adds an instrument that is not yet connected, then updates the
' detail labels, the shared selectedID and the main window before initializing the emulator. The
' row-style handler paints the row whose ID equals selectedID, and a timer re-probes connected
' rows to switch their LED between green and yellow.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Public Class listofemulator
    ''' <summary>
    ''' One grid row: image, ID (the serial), display name, whether a controller already exists for
    ''' it, status LED image, and the address string that Connect parses into serial and bus.
    ''' </summary>
    Public Class GridUnboundModeViaCollectionRecord
        Public Sub New(ByVal fProductImage As Image, ByVal fID As String, ByVal fProductName As String, ByVal fConnect As Boolean, ByVal fStatus As Image, ByVal fAddress As String)
            Me.fProductImage = fProductImage
            Me.fID = fID
            Me.fProductName = fProductName
            Me.fConnect = fConnect
            Me.fStatus = fStatus
            Me.fAddress = fAddress 'Campo aggiunto
        End Sub
        Private fProductImage As Image
        Public Property ProductImage() As Image
            Get
                Return Me.fProductImage
            End Get
            Set(ByVal value As Image)
                Me.fProductImage = value
            End Set
        End Property
        Private fID As String
        Public Property ID() As String
            Get
                Return Me.fID
            End Get
            Set(ByVal value As String)
                Me.fID = value
            End Set
        End Property
        Private fProductName As String
        Public Property ProductName() As String
            Get
                Return Me.fProductName
            End Get
            Set(ByVal value As String)
                Me.fProductName = value
            End Set
        End Property
        Private fConnect As Boolean
        Public Property Connect() As Boolean
            Get
                Return Me.fConnect
            End Get
            Set(ByVal value As Boolean)
                Me.fConnect = value
            End Set
        End Property
        Private fStatus As Image
        Public Property Status() As Image
            Get
                Return Me.fStatus
            End Get
            Set(ByVal value As Image)
                Me.fStatus = value
            End Set
        End Property
        Private fAddress As String
        Public Property Address() As String
            Get
                Return Me.fAddress
            End Get
            Set(ByVal value As String)
                Me.fAddress = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' ID of the row shown in the detail area and highlighted by GridView1_RowStyle. The demo ID
    ''' "NI05DEMO" hides the remove button and blocks removal.
    ''' </summary>
    Dim selectedID As String


    ''' <summary>
    ''' Builds a sample table of RowCount rows. For RowCount = 3 the rows get ID 0, 1, 2, Number 3,
    ''' 2, 1 and dates today, +1 and +2 days. Since i Mod 1 is always 0, every row gets the same
    ''' picture.
    ''' </summary>
    Private Function CreateTable(ByVal RowCount As Integer) As DataTable
        Dim imagesSub() As Image = { _
                            My.Resources.DDE_trasp_small _
                             }
        Dim table As New DataTable()
        table.Columns.Add("Name")
        table.Columns.Add("ID", GetType(Integer))
        table.Columns.Add("Number", GetType(Integer))
        table.Columns.Add("Date", GetType(DateTime))
        table.Columns.Add("Image", GetType(Image))
        For i As Integer = 0 To RowCount - 1
            table.Rows.Add("Error", i, 3 - i, DateTime.Now.AddDays(i), imagesSub(i Mod imagesSub.Length))
        Next
        Return table
    End Function


    ''' <summary>
    ''' Backing array bound to the grid. Slot 0 is the demo entry and slots 1..n hold discovered
    ''' instruments in discovery order. Timer1_Tick writes into it by grid row index.
    ''' </summary>
    Dim records() As GridUnboundModeViaCollectionRecord
    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint
    End Sub

    ''' <summary>
    ''' A new emulator is registered and the list rebuilt only when the row's Connect flag is False
    ''' and its address yields a valid bus. In every case the row then becomes the selected,
    ''' controlled instrument.
    ''' </summary>
    Public Sub Connect(ByVal row As GridUnboundModeViaCollectionRecord)
        Dim exist As Boolean = False

        If row.Connect = True Then
            exist = True
        End If

        Dim SN As String
        Dim bus As ConnectionMode
        ' Fills SN and bus from the row's address. The bus decides whether a new emulator can be
        ' added.
        GetSNandBUSromAddressString(row.Address, SN, bus)

        If exist = False Then
            If bus <> ConnectionMode.Invalid Then
                AddEmulator(SN, bus)
                Relist()
            End If
        End If

        ' The detail panel is updated even for an already-connected row, so double-clicking a
        ' connected instrument only switches control to it.
        LabelControl1.Text = row.ID
        HyperlinkLabelControl1.Text = row.ProductName
        PictureEdit1.Image = row.ProductImage
        PictureEdit1.Properties.SizeMode = PictureSizeMode.Squeeze
        selectedID = row.ID
        ' Refresh so RowStyle repaints the highlight for the new selectedID.
        GridControl1.RefreshDataSource()

        If (selectedID = "NI05DEMO") Then
            SimpleButton1.Visible = False
        Else
            SimpleButton1.Visible = True
        End If

        DDEMainWin.EmulatorHasBeenUpdated(selectedID)
        DDEMainWin.LoadOnConnect(SN, True)
        ' The caption reads both firmware versions from the emulator returned by FindEmulatorBySN,
        ' so this step relies on an emulator with that serial being present.
        DDEMainWin.ConnectedInstrumentLabel.Caption = "Controlling: " & selectedID & " (" & FindEmulatorBySN(SN).cfg.Config.HWVersion.FPGAFirmwareVersion & " - " & FindEmulatorBySN(SN).cfg.Config.HWVersion.uCFirmwareVersion & ")"
        InitializeEmulator(SN)
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        ' The wait form covers the whole connect sequence, which can include rediscovery and
        ' emulator initialization.
        SplashScreenManager1.ShowWaitForm()
        Dim record As GridUnboundModeViaCollectionRecord = _
        DirectCast(GridView1.GetFocusedRow(), GridUnboundModeViaCollectionRecord)
        Connect(record)
        SplashScreenManager1.CloseWaitForm()
        DDEMainWin.AlertControl1.Show(DDEMainWin, "Connection assistant", "Connected to instrument: " & record.Address)
    End Sub

    Private Sub GridControl1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Load

    End Sub
    Public Sub ManualAdd(ByVal ip As String, ByVal port As Integer)
        ' Any positive error code is reported as the instrument not being found. Zero or less is
        ' treated as success. The grid is not rebuilt here.
        Dim errorcode As Integer = EmulatorDiscovery.ManualAdd(ip, port)
        If errorcode > 0 Then
            MsgBox("Unable to locate the instrument.", MsgBoxStyle.Critical)

        End If
    End Sub
    Public Sub Relist()
        ' Rediscovers on all buses first, so the rebuilt list reflects the instruments present
        ' now.
        EmulatorDiscovery.Renumerate(EmulatorEnumerotor.BusDiscovery.ALL)
        ' ReDim takes an upper bound, so n discovered instruments give n + 1 slots. With 3 found,
        ' the indices run from 0 to 3.
        ReDim records(EmulatorDiscovery.ListOfEmulator.Count)
        ' The demo entry is always first, not connected, with a green LED. In VB its address keeps
        ' both backslashes.
        records(0) = New GridUnboundModeViaCollectionRecord(My.Resources.software, "NI05DEMO", "DEMO", False, My.Resources.led_green, "DEMO\\NI05DEMO")
        Dim i As Integer = 1
        For Each a As EmualtorEnumeratorItems In EmulatorDiscovery.ListOfEmulator
            Dim connected As Boolean = False
            ' Defaults are a red LED and the standard image. The LED changes only when a
            ' controller in Emulator has the same serial: green if ProbeConnection succeeds,
            ' yellow otherwise.
            Dim ledImg As Image = My.Resources.led_red
            Dim Img As Image = My.Resources.DDE_trasp_small
            If a.model = InstrumentVersion.DT5800D Or a.model = InstrumentVersion.DT5800S Then Img = My.Resources.DDE_trasp_small
            If a.model = InstrumentVersion.DT5850D Or a.model = InstrumentVersion.DT5850S Then Img = My.Resources.DT5810
            For Each currem As EmulatorController In Emulator
                If currem.cfg.Config.SerialNumber = a.SN Then
                    connected = True
                    If currem.ProbeConnection() Then
                        ledImg = My.Resources.led_green
                    Else
                        ledImg = My.Resources.led_yellow
                    End If
                End If

            Next
            ' Name suffix: trial and expired gives "(EXPIRED)", trial only gives "(TRIAL)", and
            ' non-trial gives nothing.
            Dim TrialorExpired As String = ""
            If a.trial Then
                If a.expired Then TrialorExpired = "(EXPIRED)" Else TrialorExpired = "(TRIAL)"
            End If
            records(i) = New GridUnboundModeViaCollectionRecord(Img, a.SN, EmulatorDiscovery.ModelToString(a.model, a.release) & TrialorExpired, connected, ledImg, a.Address)
            i += 1
        Next

        GridControl1.DataSource = records
        GridView1.RowHeight = 50

        ' Columns 0, 1, 2 and 4 become read-only, while columns 3 and 5 are hidden instead.
        GridView1.Columns(0).OptionsColumn.AllowEdit = False
        GridView1.Columns(1).OptionsColumn.AllowEdit = False
        GridView1.Columns(2).OptionsColumn.AllowEdit = False
        GridView1.Columns(4).OptionsColumn.AllowEdit = False
        GridView1.Columns(5).Visible = False
        GridView1.Columns(3).Visible = False

        GridView1.OptionsView.ShowGroupPanel = False
        ' Falls back to the demo entry unless some record's ID equals CGV.selectedSN. If several
        ' records match, the last one wins.
        Dim defaultSelected As GridUnboundModeViaCollectionRecord = records(0)
        For Each e As GridUnboundModeViaCollectionRecord In records
            If e.ID = CGV.selectedSN Then defaultSelected = e
        Next
        LabelControl1.Text = defaultSelected.ID
        HyperlinkLabelControl1.Text = defaultSelected.ProductName
        PictureEdit1.Image = defaultSelected.ProductImage
        PictureEdit1.Properties.SizeMode = PictureSizeMode.Squeeze
        selectedID = defaultSelected.ID
        GridControl1.RefreshDataSource()

        ' Same demo check as in Connect: the remove button is hidden while the demo entry is
        ' selected.
        If (selectedID = "NI05DEMO") Then
            SimpleButton1.Visible = False
        Else
            SimpleButton1.Visible = True
        End If
    End Sub

    Private Sub listofemulator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Relist()
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged

    End Sub

    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle

    End Sub

    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        ' Negative row handles are not data rows, such as group rows, so no record would be
        ' returned for them.
        If e.RowHandle >= 0 Then
            Dim row As GridUnboundModeViaCollectionRecord = DirectCast(GridView1.GetRow(e.RowHandle), GridUnboundModeViaCollectionRecord)
            If (row.ID = selectedID) Then
                ' BackColor2 together with BackColor gives the selected row a yellow-to-white
                ' shading.
                e.Appearance.BackColor = Color.LightYellow
                e.Appearance.BackColor2 = Color.White
            End If
        End If
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' The demo entry cannot be removed.
        If selectedID = "NI05DEMO" Then Return

        Globals.RemoveEmulator(selectedID)
        Relist()
        ' After removal, control falls back to grid row 0, which after Relist is the demo entry in
        ' the default row order, and Connect selects it.
        selectedID = "NI05DEMO"
        Dim record As GridUnboundModeViaCollectionRecord = _
        DirectCast(GridView1.GetRow(0), GridUnboundModeViaCollectionRecord)
        Connect(record)
        DDEMainWin.EmulatorHasBeenUpdated(selectedID)
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Relist()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only rows whose Connect flag was set at the last Relist are probed. Other rows keep the
        ' LED they were given there.
        For i As Integer = 0 To GridView1.RowCount - 1
            Dim row As GridUnboundModeViaCollectionRecord = DirectCast(GridView1.GetRow(i), GridUnboundModeViaCollectionRecord)
            If row.Connect = True Then
                For Each currem As EmulatorController In Emulator
                    Dim SN As String
                    Dim bus As String
                    ' The address is parsed again for each controller, and only the serial is used
                    ' for matching.
                    GetSNandBUSromAddressString(row.Address, SN, bus)

                    If currem.cfg.Config.SerialNumber = SN Then
                        Dim ledImg As Image

                        If currem.ProbeConnection() Then
                            ledImg = My.Resources.led_green
                        Else
                            ledImg = My.Resources.led_yellow
                        End If

                        ' The record is updated through records at grid row index i. The grid is
                        ' then refreshed so the new LED shows.
                        records(i).Status = ledImg
                        GridControl1.RefreshDataSource()

                    End If
                Next
            End If

        Next


    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' The dialog receives this control, which exposes ManualAdd. It is disposed explicitly
        ' because closing a form shown with ShowDialog does not dispose it.
        Dim addwindow As New AddByIp(Me)
        addwindow.ShowDialog()
        addwindow.Dispose()
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView1.KeyDown
        ' Ctrl+Alt+Shift+A and Ctrl+Alt+Shift+C open the activation and calibration dialogs
        ' modally. Ctrl+Alt+Shift+T opens TestTool without blocking.
        If (e.Alt And e.Control And e.Shift And e.KeyCode = Keys.A) Then
            activation.ShowDialog()
        End If
        If (e.Alt And e.Control And e.Shift And e.KeyCode = Keys.C) Then
            Calibration.ShowDialog()
        End If
        If (e.Alt And e.Control And e.Shift And e.KeyCode = Keys.T) Then
            TestTool.Show()
        End If
    End Sub

End Class
