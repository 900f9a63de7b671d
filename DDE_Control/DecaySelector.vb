''' <summary>
''' Collects gamma lines from DGW1 and X-ray lines from DGW2 into DGW3, each with a source label,
''' activity and resolution, then turns them into peaks on the spectrum composer taken from the
''' PeriodicTable. Energies between emineq and emaxeq are mapped onto channels 0 to 16383. Peak
''' heights are scaled so the strongest line reaches 65535. Calibration limits are either typed in
''' or derived by AutoLimit from the listed energies before import.
''' </summary>
Class DecaySelector
    Inherits DevExpress.XtraEditors.XtraForm
    Public ConversionLSBKevV As ConversionTools

    Dim EmulatorP_SpectrumEditor As SpectrumComposer
    Public Sub New(ByRef PeriodicTable As PeriodicTable)

        InitializeComponent()
        ' The composer and the converter are taken from the PeriodicTable, so peaks added by this
        ' form go into that spectrum.
        EmulatorP_SpectrumEditor = PeriodicTable.RADION_SpectrumComposer
        ConversionLSBKevV = PeriodicTable.ConversionLSBKevV
    End Sub

    Private Sub DecaySelector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DGW3.Rows.Clear()
        DGW3.Columns.Clear()
        DGW3.Columns.Add("Source", "Source")
        DGW3.Columns.Add("Energy", "Energy (KeV)")
        DGW3.Columns.Add("Intensity", "I %") ' fraction of photons emitted at each energy
        DGW3.Columns.Add("Activity", "Activity")
        DGW3.Columns.Add("Res", "Res (eV)")
        DGW3.Columns.Add("FI", "FI")
        DGW3.Columns.Add("FO", "FO")
        DGW3.Columns.Add("Eq", "Eq") 'equivalent channel
        ' FI, FO and Eq are intermediate values filled in only by the import button, so they are
        ' hidden from the user.
        DGW3.Columns("FI").Visible = False
        DGW3.Columns("FO").Visible = False
        DGW3.Columns("Eq").Visible = False

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

#Region "rows selection management"
    Private Sub DGW1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGW1.CellContentClick

    End Sub

    Private Sub DGW1_SelectionChanged(sender As Object, e As EventArgs) Handles DGW1.SelectionChanged
        For Each cell As DataGridViewCell In DGW2.SelectedCells
            cell.Selected = False
        Next
    End Sub

    Private Sub DGW2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGW2.CellContentClick

    End Sub

    Private Sub DGW2_SelectionChanged(sender As Object, e As EventArgs) Handles DGW2.SelectionChanged
        For Each cell As DataGridViewCell In DGW1.SelectedCells
            cell.Selected = False
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Both source grids must have "Energy" and "IntensityC" columns. Each new row takes the
    ''' current Activity and eres values, and the (G) or (X) tag records which grid it came from.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Add
        For Each row As DataGridViewRow In DGW1.SelectedRows
            ' Res starts at the current eres value.
            DGW3.Rows.Add(nome.Text & " (G)", row.Cells("Energy").Value, row.Cells("IntensityC").Value, Activity.Value, eres.Value)
        Next
        For Each row As DataGridViewRow In DGW2.SelectedRows
            DGW3.Rows.Add(nome.Text & " (X)", row.Cells("Energy").Value, row.Cells("IntensityC").Value, Activity.Value, eres.Value)
        Next

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Import selected lines and relative intensities.

        EmulatorP_SpectrumEditor.Focus()

        ' Both limits at zero mean no range has been set, so one is derived from the listed
        ' energies; the user may still decline.
        If emineq.Value = 0 And emaxeq.Value = 0 Then
            AutoLimit()
        End If
        'energy calibration
        If Not (Convert.ToDouble(emineq.Value) = Math.Round(ConversionLSBKevV.LSBToKeV(0), 3)) Or Not (Convert.ToDouble(emaxeq.Value) = Math.Round(ConversionLSBKevV.LSBToKeV(16383), 3)) Then
            ' Reached when either limit differs from the converter's current endpoints at channels
            ' 0 and 16383, rounded to 3 decimals. Declining aborts the import.
            If MsgBox("Your Energy calibration data will be overwritten. Whould you like to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        'Algorithm
        Dim counts As Double = 0
        Dim temp As Object
        Dim out As Integer = 0
        For Each cicli As DataGridViewRow In DGW3.Rows
            ' The weighted intensity is Intensity times Activity, and counts keeps the largest
            ' one. For example, 50 % at activity 2 gives temp 100 and FI 1.
            temp = cicli.Cells("Intensity").Value * cicli.Cells("Activity").Value
            If temp > counts Then counts = temp
            cicli.Cells("FI").Value = temp / 100
            ' Any line outside the limits sets the flag, so the user is asked once to recalibrate.
            If cicli.Cells("Energy").Value < emineq.Value Or cicli.Cells("Energy").Value > emaxeq.Value Then out = 1
        Next
        If out = 1 Then
            If MsgBox("One or more selected peak(s) is outside the calibration Energy range (" & Math.Round(ConversionLSBKevV.LSBToKeV(0), 3) & "  " & Math.Round(ConversionLSBKevV.LSBToKeV(16383), 3) & "). Would you like to recalibrate?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                If AutoLimit() = False Then Exit Sub
            Else
                Exit Sub
            End If
        End If
        ' This factor scales FO so the strongest line gets 65535. With temps of 100 and 50, FO
        ' becomes 65535 and 32767.5.
        Dim correzione As Double = 65535 / counts

        'Convert to channell and add peaks

        Dim range As Decimal = (emaxeq.Value - emineq.Value) / CDec(16383)

        For Each cicli As DataGridViewRow In DGW3.Rows
            cicli.Cells("FO").Value = cicli.Cells("FI").Value * correzione * 100
            ' With limits 0 to 163.83 keV, range is 0.01 keV per channel, so a 59.54 keV line
            ' lands on channel 5954.
            cicli.Cells("Eq").Value = Math.Round((cicli.Cells("Energy").Value - emineq.Value) / range)
            ' to add peak resolution must be read
            Dim resolution As Double = cicli.Cells("Res").Value / ((emaxeq.Value - emineq.Value) * 1000) * 16383
            ' Res in eV is converted to channels. For example, 200 eV over a 163.83 keV span gives
            ' 200 / 163830 × 16383 = 20 channels, so the peak is Gaussian. Widths of 1 channel or
            ' less are added without broadening.
            If resolution > 1 Then
                EmulatorP_SpectrumEditor.AddPeak(cicli.Cells("Eq").Value, cicli.Cells("FO").Value, EnlargeTypeEnum.Gaussian, resolution)
            Else
                EmulatorP_SpectrumEditor.AddPeak(cicli.Cells("Eq").Value, cicli.Cells("FO").Value, EnlargeTypeEnum.Disabled, 0)
            End If
        Next


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'remove
        For Each row As DataGridViewRow In DGW3.SelectedRows
            DGW3.Rows.Remove(row)
        Next
    End Sub

    ''' <summary>
    ''' There is no As clause, so the Boolean result is returned as Object. The function returns
    ''' False without touching the limits if the user declines. Otherwise it sets the limits 10 %
    ''' beyond the lowest and highest energy, so 5.9 and 59.54 keV become 5.31 and 65.494.
    ''' </summary>
    Public Function AutoLimit()

        Dim MinEnergy As Double
        Dim MaxEnergy As Double
        If MsgBox("Proceding with Automatic Calibration will overwrite your energy calibration data. Whould you like to procede?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) <> MsgBoxResult.Yes Then
            Return False
        End If
        'Find the limits of acceptance to avoid to lose lines (+ 10 % safety)
        MaxEnergy = 0
        ' The high starting value lets the first row's energy replace it.
        MinEnergy = 1000000
        For Each cicli As DataGridViewRow In DGW3.Rows
            If cicli.Cells("Energy").Value < MinEnergy Then MinEnergy = cicli.Cells("Energy").Value
            If cicli.Cells("Energy").Value > MaxEnergy Then MaxEnergy = cicli.Cells("Energy").Value
        Next
        emineq.Value = MinEnergy - (MinEnergy * 0.1)
        emaxeq.Value = MaxEnergy + (MaxEnergy * 0.1)
        Return True

    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'calibration AutoLimit
        AutoLimit()
    End Sub

    ''' <summary>
    ''' Any Res value edited by hand on a row is overwritten by this change.
    ''' </summary>
    Private Sub eres_ValueChanged(sender As Object, e As EventArgs) Handles eres.ValueChanged
        'Change all resolutions
        For Each cicli As DataGridViewRow In DGW3.Rows
            ' Only rows already listed are changed. Rows added later take eres when added.
            cicli.Cells("Res").Value = eres.Value
        Next
    End Sub
End Class
