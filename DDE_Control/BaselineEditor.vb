' Edits a baseline curve in a dialog by letting the user type key nodes (sample position, value,
' and a 0/1 "Fast" flag) into a three-column grid. Each cell edit clamps the node using the
' emulator's capability ranges and then rebuilds a 4096-point piecewise-linear curve in newBl and
' on the Pesgo1 chart. Nodes can be reset to a default ramp, inserted, deleted, saved to CSV and
' loaded from CSV. The OK button copies the grid rows into newBlk before closing with
' DialogResult.OK, while the close commands return Abort.
Imports System.IO
Imports System.Math
Imports DevExpress.XtraCharts
Imports System.Data.OleDb

Public Class BaselineEditor
    Public newBl As BaselineNodes = Nothing
    Public newBlk As BaselineNodes = Nothing
    Private cPath As String = ""
    Private address As String = ""
    Private PreventUpdate As Boolean = False

    ''' <summary>
    ''' Sets up a single subset of 4096 points with X equal to the index (0..4095) and Y zero, then
    ''' applies styling. Several properties are assigned twice and the later value wins, so
    ''' QuickStyle ends as LightNoBorder, mouse dragging ends disabled, LineShadows ends False, and
    ''' the plot method ends as Gtyle rather than Line.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, ByVal Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True
        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = Gigasoft.ProEssentials.Enums.PlotGradientStyle.GradientSpotCenter
        grafico.PePlot.Option.AreaBevelStyle = Gigasoft.ProEssentials.Enums.BevelStyle.BevelInner
        grafico.PePlot.Option.SplineGradientStyle = Gigasoft.ProEssentials.Enums.PlotGradientStyle.GradientSpotCenter
        grafico.PePlot.Option.SplineBevelStyle = Gigasoft.ProEssentials.Enums.SplineBevelStyle.BevelInner
        grafico.PeConfigure.PrepareImages = True
        grafico.PeData.Subsets = 1
        grafico.PeData.Points = 4096 '(0-4095)

        For i As Integer = 0 To 4095
            grafico.PeData.X(0, i) = i
            grafico.PeData.Y(0, i) = 0
        Next i
        grafico.PePlot.DataShadows = Gigasoft.ProEssentials.Enums.DataShadows.Shadows
        grafico.PeUserInterface.Allow.FocalRect = False
        grafico.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.None
        grafico.PeGrid.Style = Gigasoft.ProEssentials.Enums.GridStyle.Dot
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect
        grafico.PeString.MainTitle = ""
        grafico.PeString.SubTitle = ""
        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(us)"

        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 100, 240)
        grafico.PeLegend.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid
        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = Gigasoft.ProEssentials.Enums.LegendStyle.OneLine
        grafico.PeGrid.Option.MultiAxisStyle = Gigasoft.ProEssentials.Enums.MultiAxisStyle.GroupAllAxes
        grafico.PeFont.Fixed = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumNoBorder
        grafico.PePlot.Option.GradientBars = 8
        grafico.PeConfigure.TextShadows = Gigasoft.ProEssentials.Enums.TextShadows.Shadows
        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True
        grafico.PePlot.Option.LineShadows = True
        grafico.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PeData.Precision = Gigasoft.ProEssentials.Enums.DataPrecision.OneDecimal
        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600
        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Direct3D
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.LightNoBorder

        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
        grafico.PeGrid.Option.YAxisLongTicks = False
        grafico.PeGrid.Option.ShowXAxis = Gigasoft.ProEssentials.Enums.ShowAxis.All
        grafico.PeGrid.Option.ShowYAxis = Gigasoft.ProEssentials.Enums.ShowAxis.All
        grafico.PePlot.Method = Gtyle
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PeUserInterface.Dialog.PlotCustomization = False
        grafico.PeData.SpeedBoost = 10
        grafico.PeGrid.Configure.AutoMinMaxPadding = 1
        grafico.PeData.AutoScaleData = True
        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PePlot.Option.LineShadows = False
        grafico.PeConfigure.RenderEngine = Gigasoft.ProEssentials.Enums.RenderEngine.Direct3D
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True

        grafico.PeAnnotation.Line.TextSize = 80
        grafico.PeAnnotation.Show = True

        grafico.PeUserInterface.Allow.ZoomStyle = Gigasoft.ProEssentials.Enums.ZoomStyle.FramedRect
        grafico.PeUserInterface.Cursor.Mode = Gigasoft.ProEssentials.Enums.CursorMode.NoCursor
        grafico.PeUserInterface.Cursor.PromptTracking = True
        grafico.PeUserInterface.Cursor.PromptStyle = Gigasoft.ProEssentials.Enums.CursorPromptStyle.None
        grafico.PeUserInterface.HotSpot.Data = True
        grafico.PeUserInterface.Cursor.MouseCursorControl = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PePlot.ZoomWindow.Show = True
        grafico.PeData.NullDataValue = -1E+10

        ' Refresh followed by ReinitializeResetImage makes the chart rebuild its image with the
        ' new settings.
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()
    End Sub

    ''' <summary>
    ''' Clears every curve point, then linearly interpolates each pair of adjacent grid rows r and
    ''' r+1 over the sample range x1..x2. Example: nodes (0,0) and (4090,65535) give M≈16.02, so
    ''' sample 818 gets 13107. Nodes (4090,65535) and (4095,0) give M=-13107, so sample 4093 gets
    ''' 26214.
    ''' </summary>
    Public Sub CalcolaBaseline()
        Try
            Dim x1, y1, x2, y2 As Integer
            Dim M As Double
            Dim my_t(4096) As Integer
            ' newBl.f holds 4097 entries (0..4096), one more than the chart, so the chart write is
            ' guarded for index 4096.
            For i As Integer = 0 To 4096
                If i < 4096 Then Pesgo1.PeData.Y(0, i) = 0
                newBl.f(i).Y = 0
                newBl.f(i).speed = 0
            Next i
            Dim N As Integer = CType(Val(DGW.Item("Sample", DGW.Rows.Count - 2).Value), Integer)

            For r As Integer = 0 To DGW.Rows.Count - 2

                x1 = DGW(0, r).Value
                y1 = DGW(1, r).Value
                x2 = DGW(0, r + 1).Value
                y2 = DGW(1, r + 1).Value
                Dim s As Integer = DGW(2, r + 1).Value
                ' A zero-width segment uses slope 0 to avoid dividing by zero, which writes only
                ' the single point y1.
                If x2 = x1 Then M = 0 Else M = (y2 - y1) / (x2 - x1)
                Dim interp As Integer = DGW(2, r).Value

                ' A shared endpoint is written by both adjacent segments. It ends with the later
                ' segment's value and speed, and every point of a segment takes its speed from the
                ' segment's end row (r+1). Assigning the Double product to the Integer array
                ' rounds it.
                For i As Integer = x1 To x2
                    my_t(i) = (i - x1) * M + y1
                    Pesgo1.PeData.X(0, i) = i
                    Pesgo1.PeData.Y(0, i) = my_t(i)
                    newBl.f(i).X = i
                    newBl.f(i).Y = my_t(i)
                    newBl.f(i).speed = s
                Next i
            Next r
        Catch ex As Exception
        End Try

        Pesgo1.Refresh()
        Pesgo1.PeFunction.ReinitializeResetImage()
    End Sub

    ''' <summary>
    ''' With an empty path, the user picks a file and that name is kept in cPath, so later plain
    ''' Save calls reuse it. Writes at most the first 4096 grid rows as "Sample,Value,Fast" lines
    ''' with CRLF, skipping the uncommitted new row. Returns False on cancel or on any exception,
    ''' otherwise True.
    ''' </summary>
    Function SaveFile(ByVal path As String)
        Dim i As Object
        Dim x1 As Object
        Dim X2 As Object

        If path = "" Then
            SFD.Filter = "Comma Separated Values (*.csv)|*.csv"
            If SFD.ShowDialog <> Windows.Forms.DialogResult.OK Then Return False
            cPath = SFD.FileName
            path = cPath
        End If

        Try
            Dim sw As System.IO.StreamWriter
            sw = New System.IO.StreamWriter(path)
            x1 = DGW.Rows.Count
            If x1 > 4095 Then X2 = 4095 Else X2 = x1 - 1
            For i = 0 To X2
                If Not DGW.Rows(i).IsNewRow Then sw.Write(DGW.Rows(i).Cells(0).Value & "," & DGW.Rows(i).Cells(1).Value & "," & DGW.Rows(i).Cells(2).Value & vbCrLf)
            Next i
            sw.Close()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Rows are filled before the chart is drawn and the curve computed. When the configuration has
    ''' no key nodes, three defaults form a ramp from 0 at sample 0 to 65535 at 4090, then back to 0
    ''' at 4095, with Fast set on the last node. address is assigned only after the first
    ''' CalcolaBaseline call, and the cell-change handler reads it for clamping.
    ''' </summary>
    Sub New(ByVal v As BaselineConfiguration, ByVal p_address As String)
        ' Sizes the point array to indices 0..4096 before any grid row or CalcolaBaseline call can
        ' write into it.
        ReDim newBl.f(4096)
        InitializeComponent()
        DGW.Columns.Add("Sample", "Sample")
        DGW.Columns.Add("Value", "Value")
        DGW.Columns.Add("Fast", "Fast Interp.")

        If IsNothing(v.BaselineKeyNodes.f) Then
            DGW.Rows.Add(New Object() {"0", "0", "0"})
            DGW.Rows.Add(New Object() {"4090", "65535", "0"})
            DGW.Rows.Add(New Object() {"4095", "0", "1"})
        Else
            For i = 0 To v.BaselineKeyNodes.f.Count - 1
                DGW.Rows.Add(New Object() {v.BaselineKeyNodes.f(i).X, v.BaselineKeyNodes.f(i).Y, v.BaselineKeyNodes.f(i).speed})
            Next i
        End If

        DisegnaGrafico(Pesgo1, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.StairStep)
        CalcolaBaseline()
        address = p_address
    End Sub

    Private Sub BaselineEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Replaces all nodes with the same default ramp the constructor uses, then recomputes the
    ''' curve.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        DGW.Rows.Clear()
        DGW.Rows.Add(New Object() {"0", "0", "0"})
        DGW.Rows.Add(New Object() {"4090", "65535", "0"})
        DGW.Rows.Add(New Object() {"4095", "0", "1"})
        CalcolaBaseline()
    End Sub

    ''' <summary>
    ''' With fewer than two rows, the default nodes are added instead of inserting. Otherwise a node
    ''' is inserted just below the current row, one sample later, with the same value capped at
    ''' 65535 and the Fast cell left empty.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        If DGW.Rows.Count < 2 Then
            DGW.Rows.Add(New Object() {"0", "0", "0"})
            DGW.Rows.Add(New Object() {"4090", "65535", "0"})
            DGW.Rows.Add(New Object() {"4095", "0", "1"})
        Else
            Dim var As Integer = CInt(DGW.Item("Value", DGW.CurrentRow.Index).Value)
            If Val(var) > 65535 Then
                var = 65535
            End If
            Try
                ' If the Sample cell holds text such as "4090", the late-bound + converts it, so
                ' the new row gets 4091. Any failure here, including a missing current row, is
                ' ignored.
                DGW.Rows.Insert(DGW.CurrentRow.Index + 1, New Object() {DGW.Item("Sample", DGW.CurrentRow.Index).Value + 1, var})
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Removing the uncommitted new row or having no current row throws, and the exception is
    ''' swallowed. The curve is not recomputed here, so it updates on the next cell edit, load or
    ''' New.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            DGW.Rows.RemoveAt(DGW.CurrentRow.Index)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFile(cPath)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveFile("")
    End Sub

    ''' <summary>
    ''' The grid is cleared only after a file is chosen and exists. Each CSV line becomes one row
    ''' taken from its first three fields, with quoted fields allowed. Lines with fewer than three
    ''' fields fail to index and are skipped, as are malformed lines. Reading stops after 4096 rows,
    ''' and the parser is still closed because Exit While lands before Close.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        OpenFileDialog1.Filter = "Comma Separated Values (*.csv)|*.csv"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim FileName As String = OpenFileDialog1.FileName
            Dim currentRow As String()

            Dim cnt As Integer = 0
            If System.IO.File.Exists(FileName) = True Then
                Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName)
                Dim numbers As New List(Of Double)

                MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                MyReader.Delimiters = {","}

                MyReader.HasFieldsEnclosedInQuotes = True
                DGW.Rows.Clear()
                While Not MyReader.EndOfData
                    Try
                        currentRow = MyReader.ReadFields()
                        Try
                            DGW.Rows.Add(New Object() {currentRow(0), currentRow(1), currentRow(2)})
                            cnt = cnt + 1
                            If cnt = 4096 Then
                                Exit While
                            End If
                        Catch ex As Exception
                        End Try
                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    End Try
                End While
                MyReader.Close()
            End If
            CalcolaBaseline()
        End If
    End Sub

    Private Sub DGW_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGW.CellContentClick

    End Sub

    ''' <summary>
    ''' Normalizes the current row, not necessarily the row in e, then recomputes the curve. The
    ''' emulator is found by the serial number parsed from address, and Sample and Value are clamped
    ''' to its baseline point and amplitude ranges. If any step throws, such as the emulator lookup,
    ''' the later normalizations are skipped. The flag is still cleared and the curve still
    ''' recomputed.
    ''' </summary>
    Private Sub DGW_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGW.CellValueChanged
        ' The clamped values written below raise this event again.
        If PreventUpdate = True Then Exit Sub
        PreventUpdate = True
        Try

            Dim SerialNumber As String
            Dim channel As Integer
            Globals.GetSNandCHFromAddressString(address, SerialNumber, channel)

            DGW.CurrentRow.Cells("Sample").Value = _
                Globals.FindEmulatorBySN(SerialNumber).CB_ClampToRange(RalreRel.Capabilities.PARAM_BASELINE_POINTMAX, DGW.CurrentRow.Cells("Sample").Value)

            DGW.CurrentRow.Cells("Value").Value = _
                Globals.FindEmulatorBySN(SerialNumber).CB_ClampToRange(RalreRel.Capabilities.PARAM_BASELINE_ARANGE, DGW.CurrentRow.Cells("Value").Value)

            ' Any Fast value of 1 or more becomes 1, and everything else becomes 0.
            If DGW.CurrentRow.Cells("Fast").Value >= 1 Then
                DGW.CurrentRow.Cells("Fast").Value = 1
            Else
                DGW.CurrentRow.Cells("Fast").Value = 0
            End If

        Catch ex As Exception

        End Try
        PreventUpdate = False
        CalcolaBaseline()
    End Sub

    ''' <summary>
    ''' Copies rows 0..Count-2, leaving out the last grid row, into a freshly sized newBlk.f with
    ''' Count-1 entries, then closes with OK. With no rows at all, newBlk is left unchanged.
    ''' </summary>
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        If DGW.Rows.Count - 2 >= 0 Then
            ReDim newBlk.f(DGW.Rows.Count - 2)
            For i = 0 To DGW.Rows.Count - 2
                newBlk.f(i).X = DGW.Rows(i).Cells(0).Value
                newBlk.f(i).Y = DGW.Rows(i).Cells(1).Value
                newBlk.f(i).speed = DGW.Rows(i).Cells(2).Value
            Next i
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with OK without refreshing newBlk, unlike the OK button, so newBlk keeps whatever it
    ''' last held. newBl still reflects the last CalcolaBaseline run.
    ''' </summary>
    Private Sub ApplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyToolStripMenuItem.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Abort tells the caller to discard the edits.
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

End Class
