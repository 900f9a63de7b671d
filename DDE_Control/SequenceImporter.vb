''' <summary>
''' A modal form that shows a numeric sequence as a line chart so the user can accept or reject it.
''' One constructor charts a Sequence it is given. The other asks for a .csv or .txt file, loads it
''' into Seq through LoadCsv and describes the file in SeqFile. Both constructors first run
''' DisegnaGrafico, which styles the chart and fills it with a placeholder series, and then replace
''' that series with Seq.P at one point per value. The buttons set DialogResult to OK or Abort, and
''' Seq and SeqFile stay public so they can be read after the form closes.
''' </summary>
Public Class SequenceImporter
    ''' <summary>
    ''' Holds the charted values; whichever constructor runs sets length and isValid from P.
    ''' </summary>
    Public Seq As Sequence

    ''' <summary>
    ''' Describes the loaded file by name, extension, path and length, and only the file-picking
    ''' constructor fills it.
    ''' </summary>
    Public SeqFile As SequenceFile

    ''' <summary>
    ''' Full path of the file chosen in the open-file dialog.
    ''' </summary>
    Private path As String

    ''' <summary>
    ''' Charts a sequence the caller already has. Length is recomputed from P, and X starts at 0, so
    ''' a P with 3 values plots at x = 0, 1, 2.
    ''' </summary>
    Sub New(iSeq As Sequence)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DisegnaGrafico(Pesgo1, CType(12, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod))
        Me.Seq = iSeq
        Seq.isValid = True
        Seq.length = Seq.P.Length
        ' Setting Subsets and Points here drops the 1024 placeholder points from DisegnaGrafico,
        ' and the chart must be sized this way before X and Y are written.
        Pesgo1.PeData.Subsets = 1
        Pesgo1.PeData.Points = Seq.length
        For j As Integer = 0 To Seq.length - 1
            Pesgo1.PeData.X(0, j) = j
            Pesgo1.PeData.Y(0, j) = Seq.P(j)
        Next
        Pesgo1.Refresh()
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Asks the user for a file and loads it. If the dialog is cancelled, Seq and SeqFile are
    ''' cleared and DialogResult becomes Abort.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DisegnaGrafico(Pesgo1, CType(12, Gigasoft.ProEssentials.Enums.SGraphPlottingMethod))

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Comma Separated Values (*.csv)|*.csv|Comma Separated Values (*.txt)|*.txt"

        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then

            Me.Seq = Nothing
            Me.SeqFile = Nothing
            Me.DialogResult = Windows.Forms.DialogResult.Abort

            Return
        Else
            path = OpenFileDialog1.FileName

            Seq = Nothing

            ' Seq.P is passed to LoadCsv, and the next lines read its Length, so it must hold the
            ' loaded values once LoadCsv returns.
            LoadCsv(path, Seq.P)

            Seq.isValid = True
            Seq.length = Seq.P.Length

            Pesgo1.PeData.Subsets = 1
            Pesgo1.PeData.Points = Seq.length
            For j As Integer = 0 To Seq.length - 1
                ' X starts at 1 here, unlike in the other constructor, so a file with 3 values
                ' plots at x = 1, 2, 3.
                Pesgo1.PeData.X(0, j) = j + 1
                Pesgo1.PeData.Y(0, j) = Seq.P(j)
            Next


            ' The extension is compared in lower case, so "Data.CSV" counts as CSV. Any other
            ' extension, not only .txt, falls to TXT in the next check.
            If IO.Path.GetExtension(path).ToLower = ".csv" Then
                SeqFile.FileExtension = EnergyFileExtensions.CSV
            End If
            If IO.Path.GetExtension(path).ToLower <> ".csv" Then
                SeqFile.FileExtension = EnergyFileExtensions.TXT
            End If
            ' FriendlyName is the bare file name, so "C:\a\run1.csv" gives "run1".
            SeqFile.FriendlyName = (IO.Path.GetFileNameWithoutExtension(path))
            SeqFile.length = Seq.length
            SeqFile.path = path

            Pesgo1.Refresh()
            Me.Focus()


        End If

    End Sub

    ''' <summary>
    ''' Gives a chart a fixed look and seeds it with 1024 zero points at x = 0..1023 so it can draw
    ''' before real data arrives. Several settings are assigned more than once: render engine, quick
    ''' style, line shadows, mouse dragging, grid line control and plot method. The last assignment
    ''' in the method is the one that stays.
    ''' </summary>
    Private Sub DisegnaGrafico(ByRef grafico As Gigasoft.ProEssentials.Pesgo, Gtyle As Gigasoft.ProEssentials.Enums.SGraphPlottingMethod)
        grafico.PeUserInterface.Scrollbar.MouseDraggingX = True
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = True
        grafico.PePlot.Option.BarGlassEffect = False
        grafico.PePlot.Option.AreaGradientStyle = CType(13, Gigasoft.ProEssentials.Enums.PlotGradientStyle)
        grafico.PePlot.Option.AreaBevelStyle = CType(2, Gigasoft.ProEssentials.Enums.BevelStyle)

        grafico.PePlot.Option.SplineGradientStyle = CType(13, Gigasoft.ProEssentials.Enums.PlotGradientStyle)
        grafico.PePlot.Option.SplineBevelStyle = CType(2, Gigasoft.ProEssentials.Enums.SplineBevelStyle)


        grafico.PeConfigure.PrepareImages = True


        grafico.PeData.Subsets = 1
        grafico.PeData.Points = 1024
        For I = 0 To 1023
            grafico.PeData.X(0, I) = I
            grafico.PeData.Y(0, I) = 0
        Next


        grafico.PePlot.DataShadows = Gigasoft.ProEssentials.Enums.DataShadows.Shadows
        grafico.PeUserInterface.Allow.FocalRect = False
        grafico.PePlot.Method = Gigasoft.ProEssentials.Enums.SGraphPlottingMethod.Line
        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.None
        grafico.PeGrid.Style = Gigasoft.ProEssentials.Enums.GridStyle.Dot
        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
        grafico.PeUserInterface.Allow.ZoomStyle = CType(1, Gigasoft.ProEssentials.Enums.ZoomStyle)

        grafico.PeString.MainTitle = ""
        grafico.PeString.SubTitle = ""
        grafico.PeString.YAxisLabel = ""
        grafico.PeString.XAxisLabel = "(channels)"

        grafico.PeColor.SubsetColors(0) = Color.FromArgb(255, 0, 100, 240)

        grafico.PeLegend.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PeLegend.SubsetPointTypes(0) = Gigasoft.ProEssentials.Enums.PointType.DotSolid
        grafico.PeLegend.SimplePoint = True
        grafico.PeLegend.SimpleLine = True
        grafico.PeLegend.Style = Gigasoft.ProEssentials.Enums.LegendStyle.OneLine
        grafico.PeGrid.Option.MultiAxisStyle = CType(1, Gigasoft.ProEssentials.Enums.MultiAxisStyle)
        grafico.PeFont.Fixed = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = CType(8, Gigasoft.ProEssentials.Enums.QuickStyle)

        grafico.PePlot.Option.GradientBars = 8
        grafico.PeConfigure.TextShadows = CType(1, Gigasoft.ProEssentials.Enums.TextShadows)
        grafico.PeFont.MainTitle.Bold = True
        grafico.PeFont.SubTitle.Bold = True
        grafico.PeFont.Label.Bold = True
        grafico.PePlot.Option.LineShadows = True


        grafico.PeFont.FontSize = Gigasoft.ProEssentials.Enums.FontSize.Small


        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PeData.Precision = CType(1, Gigasoft.ProEssentials.Enums.DataPrecision)

        grafico.PeSpecial.DpiX = 600
        grafico.PeSpecial.DpiY = 600
        grafico.PeConfigure.RenderEngine = CType(2, Gigasoft.ProEssentials.Enums.RenderEngine)
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True
        grafico.PeColor.BitmapGradientMode = True
        grafico.PeColor.QuickStyle = CType(4, Gigasoft.ProEssentials.Enums.QuickStyle)

        grafico.PeGrid.LineControl = Gigasoft.ProEssentials.Enums.GridLineControl.Both
        grafico.PeGrid.Option.YAxisLongTicks = False
        grafico.PeGrid.Option.ShowXAxis = CType(3, Gigasoft.ProEssentials.Enums.ShowAxis)
        grafico.PeGrid.Option.ShowYAxis = CType(3, Gigasoft.ProEssentials.Enums.ShowAxis)

        ' Gtyle replaces the Line method set earlier in this method, and both constructors pass
        ' the same value.
        grafico.PePlot.Method = Gtyle

        grafico.PeUserInterface.Allow.Zooming = Gigasoft.ProEssentials.Enums.AllowZooming.Horizontal
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True

        grafico.PeUserInterface.Dialog.PlotCustomization = False

        grafico.PeData.SpeedBoost = 10
        grafico.PeGrid.Configure.AutoMinMaxPadding = 1
        grafico.PeData.AutoScaleData = True
        grafico.PePlot.SubsetLineTypes(0) = Gigasoft.ProEssentials.Enums.LineType.ThinSolid
        grafico.PePlot.Option.LineShadows = False
        grafico.PeConfigure.RenderEngine = CType(4, Gigasoft.ProEssentials.Enums.RenderEngine)
        grafico.PeConfigure.AntiAliasGraphics = True
        grafico.PeConfigure.AntiAliasText = True

        grafico.PeAnnotation.Line.TextSize = 80
        grafico.PeAnnotation.Show = True
        grafico.PeUserInterface.Allow.ZoomStyle = CType(1, Gigasoft.ProEssentials.Enums.ZoomStyle)
        grafico.PeUserInterface.Cursor.Mode = Gigasoft.ProEssentials.Enums.CursorMode.NoCursor
        grafico.PeUserInterface.Cursor.PromptTracking = True
        grafico.PeUserInterface.Cursor.PromptStyle = Gigasoft.ProEssentials.Enums.CursorPromptStyle.None
        grafico.PeUserInterface.HotSpot.Data = True
        grafico.PeUserInterface.Cursor.MouseCursorControl = True

        grafico.PeUserInterface.Scrollbar.MouseDraggingX = False
        grafico.PeUserInterface.Scrollbar.MouseDraggingY = False
        grafico.PeUserInterface.Scrollbar.ScrollingHorzZoom = True
        grafico.PePlot.ZoomWindow.Show = True
        grafico.PeData.NullDataValue = -10000000000.0
        grafico.Refresh()
        grafico.PeFunction.ReinitializeResetImage()

    End Sub

    ''' <summary>
    ''' Setting DialogResult while the form loads closes a modal form at once, so an invalid Seq is
    ''' never shown. Only the constructors' loaded paths set isValid to True.
    ''' </summary>
    Private Sub SequenceImporter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Seq.isValid Then Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

    ''' <summary>
    ''' Accept button: closes the form with OK.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reject button: closes the form with Abort, the same result as cancelling the file dialog.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
End Class
