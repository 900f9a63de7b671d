''' <summary>
''' Loads a spectrum file into a Custom spectrum (counts per channel), lets the user set what
''' ProcessSpectra applies to it (scale, offset, interpolation, peak adjustment) and previews the
''' result. Apply is the only path that returns OK; Close, a cancelled file picker and a file that
''' cannot be read return Abort.
''' </summary>
Public Class SpectrumImporter
    Public LoadedSpectrum As Spectrum
    Public InputSpectrumFile As String

    Private Address As String
    ' Counts of each spectrum of the file: N42/XML files may hold several, CSV and TXT files one.
    Private FileSpectra As New List(Of Double())
    Private PreventUpdate As Boolean = True

    ''' <summary>
    ''' Reads the file at path; an empty path shows the file picker first.
    ''' </summary>
    Sub New(path As String, address As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Address = address
        DisegnaGrafico(Pesgo1)

        If path = "" Then
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Spectrum Files (*.csv;*.txt;*.n42;*.xml)|*.csv;*.txt;*.n42;*.xml|Comma Separated Values (*.csv)|*.csv|Comma Separated Values (*.txt)|*.txt|ANSI N42.42 (*.n42;*.xml)|*.n42;*.xml"
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return
            path = OpenFileDialog1.FileName
        End If

        If Not ReadSpectrumFile(path) Then Return

        InputSpectrumFile = path
        LoadedSpectrum.SpectraType = SpectraTypeEnum.Custom
        LoadedSpectrum.Name = IO.Path.GetFileNameWithoutExtension(path)
        LoadedSpectrum.scale = 1
        LoadedSpectrum.isValid = True
        LoadedSpectrum.E = FileSpectra(0)
        LoadedSpectrum.length = FileSpectra(0).Length
        ShowParams()
    End Sub

    ''' <summary>
    ''' Edits a spectrum already loaded; only its processing settings change.
    ''' </summary>
    Sub New(iSpectrum As Spectrum, file As String, address As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Address = address
        DisegnaGrafico(Pesgo1)

        LoadedSpectrum = iSpectrum
        InputSpectrumFile = file
        FileSpectra.Add(iSpectrum.E)
        spectrum_sel.Items.Add(iSpectrum.Name)
        ShowParams()
    End Sub

    ''' <summary>
    ''' Fills FileSpectra and the spectrum list from the file. CSV and TXT hold one value per
    ''' channel (LoadCsv); N42 and XML files hold the counts of each spectrum in a ChannelData
    ''' element, as ANSI N42.42 writes them (optionally with CountedZeroes compression).
    ''' </summary>
    Private Function ReadSpectrumFile(path As String) As Boolean
        Dim ext As String = IO.Path.GetExtension(path).ToLower

        If ext = ".n42" Or ext = ".xml" Then
            Try
                Dim doc As New Xml.XmlDocument()
                doc.Load(path)
                For Each node As Xml.XmlElement In doc.SelectNodes("//*[local-name()='ChannelData']")
                    Dim counts As New List(Of Double)
                    Dim compressed As Boolean = (node.GetAttribute("compressionCode") & node.GetAttribute("Compression")) = "CountedZeroes"
                    Dim values() As String = node.InnerText.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim i As Integer = 0
                    While i < values.Length
                        Dim v As Double = Double.Parse(values(i), Globalization.CultureInfo.InvariantCulture)
                        ' With CountedZeroes a 0 is followed by the number of zero channels it stands for.
                        If compressed And v = 0 And i + 1 < values.Length Then
                            i += 1
                            counts.AddRange(New Double(CInt(values(i)) - 1) {})
                        Else
                            counts.Add(v)
                        End If
                        i += 1
                    End While
                    If counts.Count > 0 Then
                        FileSpectra.Add(counts.ToArray())
                        Dim id As String = CType(node.ParentNode, Xml.XmlElement).GetAttribute("id")
                        If id = "" Then id = "Spectrum " & FileSpectra.Count
                        spectrum_sel.Items.Add(id)
                    End If
                Next
            Catch ex As Exception
                FileSpectra.Clear()
            End Try
        Else
            Dim counts() As Double = Nothing
            If LoadCsv(path, counts) AndAlso counts IsNot Nothing AndAlso counts.Length > 0 Then
                FileSpectra.Add(counts)
                spectrum_sel.Items.Add(IO.Path.GetFileNameWithoutExtension(path))
            End If
        End If

        If FileSpectra.Count = 0 Then
            MsgBox("Invalid " & ext.TrimStart("."c).ToUpper & " File. Import aborted", MsgBoxStyle.Critical)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shows the spectrum's settings in the controls, then enables updates and draws it.
    ''' </summary>
    Private Sub ShowParams()
        Me.Text = "Spectrum Importer " & Address.Replace("\\", "-").Replace("CH2", "CH3").Replace("CH1", "CH2").Replace("CH0", "CH1")
        CalcEdit1.Value = LoadedSpectrum.scale
        CalcEdit2.Value = LoadedSpectrum.offset
        ToggleSwitch1.IsOn = LoadedSpectrum.interpole
        ToggleSwitch2.IsOn = LoadedSpectrum.adjpeek
        ' The list is shown only when the file holds more than one spectrum.
        LabelControl5.Visible = FileSpectra.Count > 1
        spectrum_sel.Visible = FileSpectra.Count > 1
        Dim selected As Integer = 0
        If LoadedSpectrum.number < FileSpectra.Count Then selected = LoadedSpectrum.number
        spectrum_sel.SelectedIndex = selected
        PreventUpdate = False
        replot()
    End Sub

    ''' <summary>
    ''' Draws the spectrum as ProcessSpectra returns it with the current settings.
    ''' </summary>
    Private Sub replot()
        If PreventUpdate Then Exit Sub
        Dim temp1 As New Spectrum

        temp1.length = LoadedSpectrum.length
        ReDim temp1.E(temp1.length)

        ProcessSpectra(LoadedSpectrum, temp1, LoadedSpectrum.scale, LoadedSpectrum.offset, LoadedSpectrum.interpole, LoadedSpectrum.adjpeek)

        Pesgo1.PeString.MainTitle = LoadedSpectrum.Name
        Pesgo1.PeData.Subsets = 1
        Pesgo1.PeData.Points = temp1.length
        For i As Integer = 0 To Pesgo1.PeData.Points - 1
            Pesgo1.PeData.X(0, i) = i
            Pesgo1.PeData.Y(0, i) = Convert.ToSingle(temp1.E(i))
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

    Private Sub SpectrumImporter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not LoadedSpectrum.isValid Then Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    Private Sub spectrum_sel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles spectrum_sel.SelectedIndexChanged
        If PreventUpdate Or spectrum_sel.SelectedIndex < 0 Then Exit Sub
        LoadedSpectrum.number = spectrum_sel.SelectedIndex
        LoadedSpectrum.E = FileSpectra(spectrum_sel.SelectedIndex)
        LoadedSpectrum.length = LoadedSpectrum.E.Length
        replot()
    End Sub

    Private Sub CalcEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit1.EditValueChanged
        If PreventUpdate Then Exit Sub
        LoadedSpectrum.scale = CalcEdit1.Value
        replot()
    End Sub

    Private Sub CalcEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles CalcEdit2.EditValueChanged
        If PreventUpdate Then Exit Sub
        LoadedSpectrum.offset = CInt(CalcEdit2.Value)
        replot()
    End Sub

    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        If PreventUpdate Then Exit Sub
        LoadedSpectrum.interpole = ToggleSwitch1.IsOn
        replot()
    End Sub

    Private Sub ToggleSwitch2_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch2.Toggled
        If PreventUpdate Then Exit Sub
        LoadedSpectrum.adjpeek = ToggleSwitch2.IsOn
        replot()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
End Class
