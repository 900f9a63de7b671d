// Stand-in for the ProEssentials chart library: the property groups of Pesgo (PeData, PePlot,
// PeString, PeGrid, ...), written from the program's calls. The data, labels, colours and scale
// settings are what the chart draws; the other (cosmetic) settings are stored and not used.
using System;
using System.Collections.Generic;
using System.Drawing;
using Gigasoft.ProEssentials.Enums;

namespace Gigasoft.ProEssentials
{
    /// <summary>A list read and written by index, e.g. SubsetColors(i); it grows to any index written.</summary>
    public class PeList<T>
    {
        private readonly List<T> items = new List<T>();

        public T this[int index]
        {
            get { return index < items.Count ? items[index] : default(T); }
            set
            {
                while (items.Count <= index) items.Add(default(T));
                items[index] = value;
            }
        }
    }

    /// <summary>Per-subset values indexed (subset, point). Writing past the end grows the store.</summary>
    public class PeDataArray
    {
        private double[][] subsets = new double[0][];

        public double this[int subset, int point]
        {
            get
            {
                if (subset < subsets.Length && point < subsets[subset].Length) return subsets[subset][point];
                return 0;
            }
            set
            {
                Reserve(subset + 1, point + 1);
                subsets[subset][point] = value;
            }
        }

        internal void Reserve(int subsetCount, int pointCount)
        {
            if (subsets.Length < subsetCount)
            {
                int old = subsets.Length;
                Array.Resize(ref subsets, subsetCount);
                for (int s = old; s < subsetCount; s++) subsets[s] = new double[0];
            }
            for (int s = 0; s < subsetCount; s++)
                if (subsets[s].Length < pointCount)
                    Array.Resize(ref subsets[s], Math.Max(pointCount, subsets[s].Length * 2));
        }

        /// <summary>Appends count values to a window of the subset's first points values: the
        /// oldest drop out, the new ones take the last places.</summary>
        internal void Append(int subset, int points, float[] values, int offset, int count)
        {
            Reserve(subset + 1, points);
            double[] d = subsets[subset];
            int n = Math.Min(count, points);
            Array.Copy(d, n, d, 0, points - n);
            for (int k = 0; k < n; k++) d[points - n + k] = values[offset + count - n + k];
        }
    }

    public class PeDataProperties
    {
        private int points;
        private int subsets = 1;

        public PeDataArray X { get; } = new PeDataArray();
        public PeDataArray Y { get; } = new PeDataArray();

        public int Subsets
        {
            get { return subsets; }
            set { subsets = Math.Max(value, 0); X.Reserve(subsets, points); Y.Reserve(subsets, points); }
        }

        public int Points
        {
            get { return points; }
            set { points = Math.Max(value, 0); X.Reserve(subsets, points); Y.Reserve(subsets, points); }
        }

        /// <summary>Y values equal to this are missing points and are not drawn.</summary>
        public double NullDataValue { get; set; } = double.NaN;
        public bool AutoScaleData { get; set; } = true;
        public DataPrecision Precision { get; set; }
        public int SpeedBoost { get; set; }
    }

    public class PePlotProperties
    {
        internal PePlotProperties(PeList<Color> subsetColors) { SubsetColors = subsetColors; }

        public SGraphPlottingMethod Method { get; set; }
        public PeList<Color> SubsetColors { get; }
        public PeList<LineType> SubsetLineTypes { get; } = new PeList<LineType>();
        public DataShadows DataShadows { get; set; }
        public PePlotOption Option { get; } = new PePlotOption();
        public PeShowOption ZoomWindow { get; } = new PeShowOption();
    }

    public class PePlotOption
    {
        public bool BarGlassEffect { get; set; }
        public PlotGradientStyle AreaGradientStyle { get; set; }
        public BevelStyle AreaBevelStyle { get; set; }
        public PlotGradientStyle SplineGradientStyle { get; set; }
        public SplineBevelStyle SplineBevelStyle { get; set; }
        public int GradientBars { get; set; }
        public bool LineShadows { get; set; }
    }

    public class PeShowOption
    {
        public bool Show { get; set; }
    }

    public class PeColorProperties
    {
        internal PeColorProperties(PeList<Color> subsetColors) { SubsetColors = subsetColors; }

        public PeList<Color> SubsetColors { get; }
        public bool BitmapGradientMode { get; set; }
        public QuickStyle QuickStyle { get; set; }
    }

    public class PeLegendProperties
    {
        public PeList<LineType> SubsetLineTypes { get; } = new PeList<LineType>();
        public PeList<PointType> SubsetPointTypes { get; } = new PeList<PointType>();
        public bool SimplePoint { get; set; }
        public bool SimpleLine { get; set; }
        public LegendStyle Style { get; set; }
    }

    public class PeStringProperties
    {
        public string MainTitle { get; set; } = "";
        public string SubTitle { get; set; } = "";
        public string XAxisLabel { get; set; } = "";
        public string YAxisLabel { get; set; } = "";
        public PeList<string> SubsetLabels { get; } = new PeList<string>();
    }

    public class PeGridProperties
    {
        public GridLineControl LineControl { get; set; }
        public GridStyle Style { get; set; }
        public PeGridConfigure Configure { get; } = new PeGridConfigure();
        public PeGridOption Option { get; } = new PeGridOption();
    }

    public class PeGridConfigure
    {
        /// <summary>Max: the Y axis tops at ManualMaxY; None: it follows the data.</summary>
        public ManualScaleControl ManualScaleControlY { get; set; }
        public double ManualMaxY { get; set; }
        public ScaleControl XAxisScaleControl { get; set; }
        public ScaleControl YAxisScaleControl { get; set; }
        public int AutoMinMaxPadding { get; set; }
        public int AutoMinMaxPaddingY { get; set; }
    }

    public class PeGridOption
    {
        public MultiAxisStyle MultiAxisStyle { get; set; }
        public ShowAxis ShowXAxis { get; set; }
        public ShowAxis ShowYAxis { get; set; }
        public bool YAxisLongTicks { get; set; }
    }

    public class PeFunctionProperties
    {
        private readonly Pesgo chart;
        internal PeFunctionProperties(Pesgo chart) { this.chart = chart; }

        /// <summary>Redraws the chart from its current data and settings.</summary>
        public void ReinitializeResetImage() { chart.Invalidate(); }

        /// <summary>Ends a zoom made by a mouse drag: the chart shows the whole data again.</summary>
        public void UndoZoom() { chart.zoom = null; chart.Invalidate(); }
    }

    public class PeSpecialProperties
    {
        internal PeSpecialProperties(IntPtr handle) { HObject = handle; }

        /// <summary>The chart's handle for Api.PEvsetW.</summary>
        public IntPtr HObject { get; }
        public int DpiX { get; set; }
        public int DpiY { get; set; }
    }

    public class PeUserInterfaceProperties
    {
        public PeAllow Allow { get; } = new PeAllow();
        public PeCursor Cursor { get; } = new PeCursor();
        public PeScrollbar Scrollbar { get; } = new PeScrollbar();
        public PeDialog Dialog { get; } = new PeDialog();
        public PeHotSpot HotSpot { get; } = new PeHotSpot();
    }

    public class PeAllow
    {
        public AllowZooming Zooming { get; set; }
        public ZoomStyle ZoomStyle { get; set; }
        public bool FocalRect { get; set; }
    }

    public class PeCursor
    {
        public CursorMode Mode { get; set; }
        public CursorPromptStyle PromptStyle { get; set; }
        public bool PromptTracking { get; set; }
        public bool MouseCursorControl { get; set; }
    }

    public class PeScrollbar
    {
        public bool MouseDraggingX { get; set; }
        public bool MouseDraggingY { get; set; }
        public bool ScrollingHorzZoom { get; set; }
    }

    public class PeDialog
    {
        public bool PlotCustomization { get; set; }
    }

    public class PeHotSpot
    {
        public bool Data { get; set; }
    }

    public class PeConfigureProperties
    {
        public bool PrepareImages { get; set; }
        public RenderEngine RenderEngine { get; set; }
        public bool AntiAliasGraphics { get; set; }
        public bool AntiAliasText { get; set; }
        public TextShadows TextShadows { get; set; }
        public TABorder BorderTypes { get; set; }
    }

    public class PeFontProperties
    {
        public bool Fixed { get; set; }
        public FontSize FontSize { get; set; }
        public PeFontItem MainTitle { get; } = new PeFontItem();
        public PeFontItem SubTitle { get; } = new PeFontItem();
        public PeFontItem Label { get; } = new PeFontItem();
    }

    public class PeFontItem
    {
        public bool Bold { get; set; }
    }

    public class PeAnnotationProperties
    {
        public PeAnnotationLine Line { get; } = new PeAnnotationLine();
        public bool Show { get; set; }
    }

    public class PeAnnotationLine
    {
        public int TextSize { get; set; }
    }
}
