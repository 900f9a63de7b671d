''' <summary>
''' Edits one custom pulse shape: its kind (CustomShapeMode) and the parameters of that kind, each
''' shown in samples and, for times, in us through the channel's conversions. The points are
''' computed from the parameters, with the peak at 16384 (the scale of ShapeCtrl's placeholder
''' curve). Custom shapes come from a CSV file (ShapeCtrl's Load), so they are not listed here.
''' Apply is the only path that returns OK, with selShape valid.
''' </summary>
Public Class ShapeEditor
    Public selShape As CustomShape

    Private conv As ConversionTools
    Private PreventUpdate As Boolean = True
    Const FullScale As Double = 16384
    Const MaxSamples As Double = 16384

    Sub New(conv As ConversionTools)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.conv = conv
        selShape.CustomShapeMode = CustomShapeMode.Exponential
        selShape.Paramets = DefaultParams(selShape.CustomShapeMode)
        ShowShape()
    End Sub

    Sub New(shape As CustomShape, conv As ConversionTools)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.conv = conv
        selShape = shape
        ' The array is shared with the caller's copy of the shape, so it is edited as a copy; a
        ' shape without the parameters of its kind starts from the defaults.
        selShape.Paramets = DefaultParams(shape.CustomShapeMode)
        If Not IsNothing(shape.Paramets) Then
            If shape.Paramets.Length = selShape.Paramets.Length Then selShape.Paramets = CType(shape.Paramets.Clone(), DTt_param())
        End If
        ShowShape()
    End Sub

    ''' <summary>
    ''' The parameters of each kind, in samples; Length, the number of points, is always last.
    ''' </summary>
    Private Function DefaultParams(mode As CustomShapeMode) As DTt_param()
        Select Case mode
            Case CustomShapeMode.Delta
                Return {TimeParam("Length", 1024, 0)}
            Case CustomShapeMode.Pulse
                Return {TimeParam("Width", 100, 0), TimeParam("Length", 1024, 1)}
            Case CustomShapeMode.ShapedExponential
                Return {TimeParam("Rise Time", 10, 0), TimeParam("Decay Time", 100, 1), TimeParam("Length", 1024, 2)}
            Case CustomShapeMode.DoubleExponential
                Dim ratio As DTt_param
                ratio.Visible = True
                ratio.Label = "Second Decay Share"
                ratio.dVal = 50
                ratio.dMin = 0
                ratio.dMax = 100
                ratio.cVal = ratio.dVal
                ratio.tag = 2
                ratio.Filed1.isVisible = True
                ratio.Filed1.Label = "%"
                ratio.Filed2.isVisible = False
                ratio.CV = ConversionMode.NONE
                Return {TimeParam("Decay Time 1", 20, 0), TimeParam("Decay Time 2", 200, 1), ratio, TimeParam("Length", 1024, 3)}
            Case CustomShapeMode.Gaussian
                Return {TimeParam("Sigma", 50, 0), TimeParam("Length", 1024, 1)}
            Case Else
                Return {TimeParam("Decay Time", 100, 0), TimeParam("Length", 1024, 1)}
        End Select
    End Function

    Private Function TimeParam(label As String, samples As Double, tag As Integer) As DTt_param
        Dim p As DTt_param
        p.Visible = True
        p.Label = label
        p.dVal = samples
        p.dMin = 1
        p.dMax = MaxSamples
        p.cVal = conv.SampleToT(samples)
        p.tag = tag
        p.Filed1.isVisible = True
        p.Filed1.Label = "samples"
        p.Filed2.isVisible = True
        p.Filed2.Label = "us"
        p.CV = ConversionMode.SAMPLEtoTIME
        Return p
    End Function

    Private Sub ShowShape()
        DisegnaGrafico(Pesgo1)
        ' The list index is the CustomShapeMode value, so the order of these calls follows the enum.
        shape_type.Items.Add("Delta")
        shape_type.Items.Add("Pulse")
        shape_type.Items.Add("Exponential")
        shape_type.Items.Add("Shaped Exponential")
        shape_type.Items.Add("Double Exponential")
        shape_type.Items.Add("Gaussian")
        shape_type.SelectedIndex = selShape.CustomShapeMode
        If selShape.FrindlyName = "" Then selShape.FrindlyName = shape_type.Text
        TextEdit1.Text = selShape.FrindlyName
        ShowParams()
        PreventUpdate = False
        Calculate()
    End Sub

    Private Sub ShowParams()
        Dim keep As Boolean = PreventUpdate
        PreventUpdate = True
        DGW1.Rows.Clear()
        For Each p As DTt_param In selShape.Paramets
            Dim converted As Object = ""
            Dim unit As String = ""
            If p.Filed2.isVisible Then
                converted = Math.Round(p.cVal, 3)
                unit = p.Filed2.Label
            End If
            Dim r As Integer = DGW1.Rows.Add(p.Label, p.dVal, p.Filed1.Label, converted, unit)
            DGW1.Rows(r).Cells("ParamConverted").ReadOnly = Not p.Filed2.isVisible
        Next
        PreventUpdate = keep
    End Sub

    ''' <summary>
    ''' Computes points and length from the kind and its parameters, then redraws.
    ''' </summary>
    Private Sub Calculate()
        Dim p() As DTt_param = selShape.Paramets
        Dim n As Integer = CInt(p(p.Length - 1).dVal)
        Dim points(n - 1) As Double
        Dim peak As Double = 0

        For i As Integer = 0 To n - 1
            Select Case selShape.CustomShapeMode
                Case CustomShapeMode.Delta
                    If i = 0 Then points(i) = 1
                Case CustomShapeMode.Pulse
                    If i < p(0).dVal Then points(i) = 1
                Case CustomShapeMode.ShapedExponential
                    points(i) = (1 - Math.Exp(-i / p(0).dVal)) * Math.Exp(-i / p(1).dVal)
                Case CustomShapeMode.DoubleExponential
                    points(i) = (1 - p(2).dVal / 100) * Math.Exp(-i / p(0).dVal) + p(2).dVal / 100 * Math.Exp(-i / p(1).dVal)
                Case CustomShapeMode.Gaussian
                    ' Centred 4 sigma after the start, or in the middle when the shape is shorter.
                    points(i) = Math.Exp(-((i - Math.Min(4 * p(0).dVal, n / 2)) ^ 2) / (2 * p(0).dVal ^ 2))
                Case Else
                    points(i) = Math.Exp(-i / p(0).dVal)
            End Select
            peak = Math.Max(peak, points(i))
        Next
        For i As Integer = 0 To n - 1
            If peak > 0 Then points(i) = points(i) / peak * FullScale
        Next

        selShape.points = points
        selShape.length = n
        replot()
    End Sub

    Private Sub replot()
        Pesgo1.PeString.MainTitle = TextEdit1.Text
        Pesgo1.PeData.Subsets = 1
        Pesgo1.PeData.Points = selShape.length
        For i As Integer = 0 To selShape.length - 1
            Pesgo1.PeData.X(0, i) = i
            Pesgo1.PeData.Y(0, i) = selShape.points(i)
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
        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(samples)"
        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 100, 240)
        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeColor.QuickStyle = Gigasoft.ProEssentials.Enums.QuickStyle.MediumInset
        grafico.PeData.AutoScaleData = True
        grafico.PeData.NullDataValue = -10000000000.0
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()
    End Sub

    ''' <summary>
    ''' Another kind starts from its default parameters; a name that still is the old kind's name
    ''' follows the new kind.
    ''' </summary>
    Private Sub shape_type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles shape_type.SelectedIndexChanged
        If PreventUpdate Then Exit Sub
        PreventUpdate = True
        If TextEdit1.Text = shape_type.Items(selShape.CustomShapeMode) Then TextEdit1.Text = shape_type.Text
        selShape.CustomShapeMode = shape_type.SelectedIndex
        selShape.Paramets = DefaultParams(selShape.CustomShapeMode)
        ShowParams()
        PreventUpdate = False
        Calculate()
    End Sub

    ''' <summary>
    ''' A value typed in samples or in us is clamped to the parameter's range in samples (whole
    ''' samples for times), and both columns show the result.
    ''' </summary>
    Private Sub DGW1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGW1.CellValueChanged
        If PreventUpdate Or e.RowIndex < 0 Then Exit Sub
        Dim p As DTt_param = selShape.Paramets(e.RowIndex)
        Dim typed As Double = Val(Convert.ToString(DGW1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, Globalization.CultureInfo.InvariantCulture))

        If DGW1.Columns(e.ColumnIndex).Name = "ParamConverted" And p.CV = ConversionMode.SAMPLEtoTIME Then
            typed = typed / conv.SampleToT(1)
        End If
        If p.CV = ConversionMode.SAMPLEtoTIME Then typed = Math.Round(typed)
        p.dVal = Math.Min(Math.Max(typed, p.dMin), p.dMax)
        p.cVal = p.dVal
        If p.CV = ConversionMode.SAMPLEtoTIME Then p.cVal = conv.SampleToT(p.dVal)
        selShape.Paramets(e.RowIndex) = p

        PreventUpdate = True
        DGW1.Rows(e.RowIndex).Cells("ParamValue").Value = p.dVal
        If p.Filed2.isVisible Then DGW1.Rows(e.RowIndex).Cells("ParamConverted").Value = Math.Round(p.cVal, 3)
        PreventUpdate = False
        Calculate()
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        If PreventUpdate Then Exit Sub
        Pesgo1.PeString.MainTitle = TextEdit1.Text
        Pesgo1.Refresh()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        selShape.FrindlyName = TextEdit1.Text
        selShape.path = ""
        selShape.isValid = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
End Class
