// Stand-in for the ProEssentials chart library (Gigasoft.ProEssentials.Enums), written from the
// program's calls: only the enum members the program names. The numbers are this stand-in's own;
// the program also assigns plain Integers (e.g. Method = 0, CType(12, ...)); the chart draws any
// plotting method it does not know as lines.
namespace Gigasoft.ProEssentials.Enums
{
    public enum SGraphPlottingMethod { Line = 0, PointsPlusLine = 1, StairStep = 2, LineHiLoLog = 3 }
    public enum PlotGradientStyle { Rectangular1, GradientSpotCenter, BottomDarken80, ColorDepth, RadialBottomRight, SolidBevel10 }
    public enum BevelStyle { Raised, BevelInner, BottomRight, SoftRound, MediumSmooth }
    public enum SplineBevelStyle { Raised, BevelInner, BottomRight, SmoothFade, MediumSmooth }
    public enum DataShadows { None, Shadows }
    public enum GridLineControl { None, Both, BothHorzAndVert }
    public enum GridStyle { Dot, LinesDot }
    public enum AllowZooming { None, Horizontal, HorzAndVert }
    public enum ZoomStyle { FramedRect, Transparent, Rubberband, Rectangular }
    public enum LineType { ThinSolid }
    public enum PointType { DotSolid }
    public enum LegendStyle { OneLine, Classic, TwoLine }
    public enum MultiAxisStyle { GroupAllAxes, MultipleAxes, Independent }
    public enum QuickStyle { MediumInset, DarkInset, MediumNoBorder, LightNoBorder, MediumLine }
    public enum TextShadows { Shadows, Drop, ShadowedText, Smart }
    public enum FontSize { Small }
    public enum DataPrecision { OneDecimal }
    public enum RenderEngine { Direct3D, GdiPlus, Hybrid, GdiPlusHiQual }
    public enum ShowAxis { All, EachSubset, Empty, None }
    public enum CursorMode { NoCursor }
    public enum CursorPromptStyle { None }
    public enum ManualScaleControl { None, Max }
    public enum ScaleControl { Normal, Log }
    public enum TABorder { SingleLine }
}
