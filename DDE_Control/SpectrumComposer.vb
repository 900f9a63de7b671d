''' <summary>
''' Edits a Peaks spectrum as a list of peaks (channel, counts, enlargement and its width) and
''' computes its counts E() over the instrument's channels. The list is saved to and loaded from a
''' CSV file, whose path is returned in currentPath. The isotope library (PeriodicTable, then
''' DecaySelector) adds peaks through AddPeak. Apply is the only path that returns OK.
''' </summary>
Public Class SpectrumComposer
    Public newSpect As Spectrum
    Public currentPath As String = ""

    Private conv As ConversionTools
    Private PreventUpdate As Boolean = False
    ' DecaySelector maps its energy range onto channels 0 to 16383.
    Const SpectrumChannels As Integer = 16384

    Sub New(conv As ConversionTools)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.conv = conv
        DisegnaGrafico(Pesgo1)
        newSpect.SpectraType = SpectraTypeEnum.Peaks
        newSpect.Name = "New Spectrum"
        newSpect.scale = 1
        ShowPeaks(New List(Of t_PeakElement))
    End Sub

    Sub New(iSpectrum As Spectrum, file As String, conv As ConversionTools)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.conv = conv
        DisegnaGrafico(Pesgo1)
        newSpect = iSpectrum
        currentPath = file
        If IsNothing(iSpectrum.peaks) Then iSpectrum.peaks = New List(Of t_PeakElement)
        ShowPeaks(iSpectrum.peaks)
    End Sub

    ''' <summary>
    ''' Adds one peak to the list; width is the full width at half maximum of a Gaussian peak, or
    ''' the full width of a Rectangle one, in channels.
    ''' </summary>
    Public Sub AddPeak(channel As Integer, counts As Double, enlargeType As EnlargeTypeEnum, width As Double)
        PreventUpdate = True
        DGW1.Rows.Add(channel, Math.Round(conv.LSBToKeV(channel), 3), Math.Round(counts), enlargeType.ToString, width)
        PreventUpdate = False
        Recalculate()
    End Sub

    Private Sub ShowPeaks(peaks As List(Of t_PeakElement))
        PreventUpdate = True
        DGW1.Rows.Clear()
        For Each p As t_PeakElement In peaks
            Dim width As Double = 0
            If Not IsNothing(p.parametes) Then width = p.parametes(0)
            DGW1.Rows.Add(p.channel, Math.Round(conv.LSBToKeV(p.channel), 3), p.counts, p.enlargeType.ToString, width)
        Next
        PreventUpdate = False
        Recalculate()
    End Sub

    Private Function CellValue(row As DataGridViewRow, column As String) As Double
        Return Val(Convert.ToString(row.Cells(column).Value, Globalization.CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' Rebuilds newSpect from the list: a new peak list (the spectrum's list is shared with the
    ''' caller's copy, so it is never changed in place) and the counts of every channel.
    ''' </summary>
    Private Sub Recalculate()
        If PreventUpdate Then Exit Sub
        Dim peaks As New List(Of t_PeakElement)
        Dim E(SpectrumChannels - 1) As Double

        For Each row As DataGridViewRow In DGW1.Rows
            Dim p As t_PeakElement
            p.channel = CInt(CellValue(row, "PeakChannel"))
            p.counts = CInt(CellValue(row, "PeakCounts"))
            p.enlargeType = EnlargeTypeEnum.Disabled
            If Not IsNothing(row.Cells("PeakEnlarge").Value) Then p.enlargeType = [Enum].Parse(GetType(EnlargeTypeEnum), row.Cells("PeakEnlarge").Value)
            p.parametes = New Double() {CellValue(row, "PeakWidth")}
            peaks.Add(p)

            Dim first As Integer = p.channel
            Dim last As Integer = p.channel
            If p.enlargeType = EnlargeTypeEnum.Gaussian And p.parametes(0) > 0 Then
                ' Sigma from the full width at half maximum; tails beyond 5 sigma are left out.
                Dim sigma As Double = p.parametes(0) / 2.3548
                first = CInt(Math.Floor(p.channel - 5 * sigma))
                last = CInt(Math.Ceiling(p.channel + 5 * sigma))
                For i As Integer = Math.Max(first, 0) To Math.Min(last, SpectrumChannels - 1)
                    E(i) += p.counts * Math.Exp(-((i - p.channel) ^ 2) / (2 * sigma ^ 2))
                Next
            Else
                If p.enlargeType = EnlargeTypeEnum.Rectangle Then
                    first = CInt(Math.Round(p.channel - p.parametes(0) / 2))
                    last = CInt(Math.Round(p.channel + p.parametes(0) / 2))
                End If
                For i As Integer = Math.Max(first, 0) To Math.Min(last, SpectrumChannels - 1)
                    E(i) += p.counts
                Next
            End If
        Next

        newSpect.SpectraType = SpectraTypeEnum.Peaks
        newSpect.peaks = peaks
        newSpect.E = E
        newSpect.length = SpectrumChannels
        newSpect.isValid = peaks.Count > 0
        replot()
    End Sub

    Private Sub replot()
        Pesgo1.PeString.MainTitle = newSpect.Name
        Pesgo1.PeData.Subsets = 1
        Pesgo1.PeData.Points = newSpect.length
        For i As Integer = 0 To Pesgo1.PeData.Points - 1
            Pesgo1.PeData.X(0, i) = i
            Pesgo1.PeData.Y(0, i) = Convert.ToSingle(newSpect.E(i))
        Next
        Pesgo1.Refresh()
        Pesgo1.PeFunction.ReinitializeResetImage()
    End Sub

    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo)
        grafico.PeData.Subsets = 1
        grafico.PeData.Points = 1
        grafico.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
        grafico.PeGrid.Style = Gigasoft.ProEssentials.Enums.GridStyle.Dot
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
        grafico.PeString.MainTitle = ""
        grafico.PeString.SubTitle = ""
        grafico.PeString.YAxisLabel = "(counts)"
        grafico.PeString.XAxisLabel = "(channels)"
        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 100, 240)
        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumInset
        grafico.PeData.AutoScaleData = True
        grafico.PeData.NullDataValue = -10000000000.0
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()
    End Sub

    Private Sub DGW1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGW1.CellValueChanged
        If PreventUpdate Or e.RowIndex < 0 Then Exit Sub
        If DGW1.Columns(e.ColumnIndex).Name = "PeakChannel" Then
            PreventUpdate = True
            DGW1.Rows(e.RowIndex).Cells("PeakEnergy").Value = Math.Round(conv.LSBToKeV(CellValue(DGW1.Rows(e.RowIndex), "PeakChannel")), 3)
            PreventUpdate = False
        End If
        Recalculate()
    End Sub

    ''' <summary>
    ''' Commits a choice in the enlargement list at once, so the spectrum follows it.
    ''' </summary>
    Private Sub DGW1_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DGW1.CurrentCellDirtyStateChanged
        If TypeOf DGW1.CurrentCell Is DataGridViewComboBoxCell Then DGW1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        'Add
        AddPeak(SpectrumChannels \ 2, 1000, EnlargeTypeEnum.Gaussian, 10)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        'Remove
        For Each row As DataGridViewRow In DGW1.SelectedRows
            DGW1.Rows.Remove(row)
        Next
        Recalculate()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        'Isotope library: its DecaySelector adds the chosen lines through AddPeak.
        Dim table As New PeriodicTable(Me, conv)
        table.Show(Me)
    End Sub

    ''' <summary>
    ''' Reads a peak list written by Save: one peak a line as channel, counts, enlargement, width.
    ''' Lines whose first field is not a number (the header) are skipped.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Spectrum Peaks (*.csv)|*.csv"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim peaks As New List(Of t_PeakElement)
        Try
            For Each line As String In IO.File.ReadAllLines(OpenFileDialog1.FileName)
                Dim fields() As String = line.Split(","c)
                Dim channel As Integer
                If fields.Length < 2 Or Not Integer.TryParse(fields(0), channel) Then Continue For
                Dim p As t_PeakElement
                p.channel = channel
                p.counts = CInt(Val(fields(1)))
                p.enlargeType = EnlargeTypeEnum.Disabled
                If fields.Length > 2 Then p.enlargeType = [Enum].Parse(GetType(EnlargeTypeEnum), fields(2).Trim)
                p.parametes = New Double() {0}
                If fields.Length > 3 Then p.parametes(0) = Val(fields(3))
                peaks.Add(p)
            Next
        Catch ex As Exception
            peaks.Clear()
        End Try

        If peaks.Count = 0 Then
            MsgBox("Invalid CSV File. Import aborted", MsgBoxStyle.Critical)
            Exit Sub
        End If
        currentPath = OpenFileDialog1.FileName
        newSpect.Name = IO.Path.GetFileNameWithoutExtension(currentPath)
        ShowPeaks(peaks)
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        'Save
        SaveFileDialog1.Filter = "Spectrum Peaks (*.csv)|*.csv"
        SaveFileDialog1.FileName = currentPath
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim sw As New IO.StreamWriter(SaveFileDialog1.FileName)
        sw.WriteLine("Channel,Counts,Enlargement,Width")
        For Each p As t_PeakElement In newSpect.peaks
            sw.WriteLine(p.channel & "," & p.counts & "," & p.enlargeType.ToString & "," & p.parametes(0).ToString(Globalization.CultureInfo.InvariantCulture))
        Next
        sw.Close()
        currentPath = SaveFileDialog1.FileName
        newSpect.Name = IO.Path.GetFileNameWithoutExtension(currentPath)
        replot()
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
