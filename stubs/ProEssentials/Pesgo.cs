// Stand-in for the ProEssentials chart library (Gigasoft.ProEssentials.Pesgo and Api), written from
// the program's calls. Pesgo is a UserControl that draws the data it is given as an x/y line chart:
// titles, axis labels, autoscaled axes (or a manual Y maximum, or a log Y axis), one line per
// subset in its colour, a legend from the subset labels. A mouse drag over the plot zooms as
// PeUserInterface.Allow.Zooming says (x, or x and y) until PeFunction.UndoZoom. Api.PEvsetW appends
// points to a chart found by its handle, as a rolling window.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Gigasoft.ProEssentials.Enums;

namespace Gigasoft.ProEssentials
{
    public class Pesgo : UserControl
    {
        private static readonly Dictionary<IntPtr, Pesgo> charts = new Dictionary<IntPtr, Pesgo>();
        private static int lastHandle;

        // The zoom: the range a drag picked ({xmin, xmax} or {xmin, xmax, ymin, ymax}; null: the whole
        // data), the range and plot area drawn last, and the drag under way.
        internal double[] zoom;
        private double[] shown = new double[4];
        private Rectangle shownPlot;
        private Point dragFrom, dragTo;
        private bool dragging;

        private static readonly Color[] defaultColors =
        {
            Color.FromArgb(0, 128, 255), Color.Red, Color.Green, Color.Orange,
            Color.Magenta, Color.Cyan, Color.Yellow, Color.White
        };

        public Pesgo()
        {
            IntPtr handle;
            lock (charts)
            {
                handle = new IntPtr(++lastHandle);
                charts[handle] = this;
            }
            var subsetColors = new PeList<Color>();
            PeData = new PeDataProperties();
            PePlot = new PePlotProperties(subsetColors);
            PeColor = new PeColorProperties(subsetColors);
            PeFunction = new PeFunctionProperties(this);
            PeSpecial = new PeSpecialProperties(handle);
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint |
                     ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            BackColor = Color.FromArgb(32, 32, 32);
            ForeColor = Color.White;
        }

        public PeDataProperties PeData { get; }
        public PePlotProperties PePlot { get; }
        public PeColorProperties PeColor { get; }
        public PeFunctionProperties PeFunction { get; }
        public PeSpecialProperties PeSpecial { get; }
        public PeLegendProperties PeLegend { get; } = new PeLegendProperties();
        public PeStringProperties PeString { get; } = new PeStringProperties();
        public PeGridProperties PeGrid { get; } = new PeGridProperties();
        public PeUserInterfaceProperties PeUserInterface { get; } = new PeUserInterfaceProperties();
        public PeConfigureProperties PeConfigure { get; } = new PeConfigureProperties();
        public PeFontProperties PeFont { get; } = new PeFontProperties();
        public PeAnnotationProperties PeAnnotation { get; } = new PeAnnotationProperties();

        internal static Pesgo FromHObject(IntPtr handle)
        {
            lock (charts)
            {
                Pesgo chart;
                return charts.TryGetValue(handle, out chart) ? chart : null;
            }
        }

        protected override void Dispose(bool disposing)
        {
            lock (charts) charts.Remove(PeSpecial.HObject);
            base.Dispose(disposing);
        }

        private bool TryPoint(int s, int i, bool logY, out double x, out double y)
        {
            x = PeData.X[s, i];
            y = PeData.Y[s, i];
            if (y == PeData.NullDataValue) return false;
            if (logY)
            {
                if (y <= 0) return false;
                y = Math.Log10(y);
            }
            return !double.IsNaN(x) && !double.IsInfinity(x) && !double.IsNaN(y) && !double.IsInfinity(y);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.Clear(BackColor);

            int subsets = PeData.Subsets, points = PeData.Points;
            bool logY = PeGrid.Configure.YAxisScaleControl == Enums.ScaleControl.Log;

            double xmin = double.MaxValue, xmax = double.MinValue, ymin = double.MaxValue, ymax = double.MinValue;
            for (int s = 0; s < subsets; s++)
                for (int i = 0; i < points; i++)
                {
                    double x, y;
                    if (!TryPoint(s, i, logY, out x, out y)) continue;
                    xmin = Math.Min(xmin, x); xmax = Math.Max(xmax, x);
                    ymin = Math.Min(ymin, y); ymax = Math.Max(ymax, y);
                }
            if (xmin > xmax) { xmin = 0; xmax = 1; }
            if (ymin > ymax) { ymin = 0; ymax = 1; }
            if (xmax <= xmin) { xmin -= 0.5; xmax += 0.5; }
            if (ymax <= ymin) { ymin -= 0.5; ymax += 0.5; }
            else { double pad = (ymax - ymin) * 0.05; ymax += pad; if (ymin != 0) ymin -= pad; }
            if (PeGrid.Configure.ManualScaleControlY == ManualScaleControl.Max)
            {
                double max = PeGrid.Configure.ManualMaxY;
                if (!logY) ymax = max;
                else if (max > 0) ymax = Math.Log10(max);
                if (ymin >= ymax) ymin = ymax - 1;
            }
            if (zoom != null)
            {
                xmin = zoom[0]; xmax = zoom[1];
                if (zoom.Length > 2) { ymin = zoom[2]; ymax = zoom[3]; }
            }

            using (var bold = new Font(Font, FontStyle.Bold))
            using (var text = new SolidBrush(ForeColor))
            using (var gridPen = new Pen(Color.FromArgb(90, 90, 90)) { DashStyle = DashStyle.Dot })
            using (var axisPen = new Pen(ForeColor))
            using (var center = new StringFormat { Alignment = StringAlignment.Center })
            {
                int lineH = Font.Height, top = 4;
                if (!string.IsNullOrEmpty(PeString.MainTitle))
                {
                    g.DrawString(PeString.MainTitle, bold, text, new RectangleF(0, top, Width, bold.Height), center);
                    top += bold.Height;
                }
                if (!string.IsNullOrEmpty(PeString.SubTitle))
                {
                    g.DrawString(PeString.SubTitle, Font, text, new RectangleF(0, top, Width, lineH), center);
                    top += lineH;
                }

                var legend = new List<int>();
                for (int s = 0; s < subsets; s++)
                    if (!string.IsNullOrEmpty(PeString.SubsetLabels[s])) legend.Add(s);

                float tickW = 0;
                for (int k = 0; k <= 4; k++)
                    tickW = Math.Max(tickW, g.MeasureString(Label(AxisValue(ymin + (ymax - ymin) * k / 4, logY)), Font).Width);
                int left = (int)tickW + 8 + (string.IsNullOrEmpty(PeString.YAxisLabel) ? 0 : lineH + 4);
                int bottom = lineH + 6 + (string.IsNullOrEmpty(PeString.XAxisLabel) ? 0 : lineH + 2) + (legend.Count > 0 ? lineH + 4 : 0);
                var plot = new Rectangle(left, top + lineH / 2, Width - left - 24, Height - bottom - top - lineH / 2);
                if (plot.Width < 10 || plot.Height < 10) return;
                shown = new[] { xmin, xmax, ymin, ymax };
                shownPlot = plot;

                Func<double, float> px = v => (float)Math.Max(-1e5, Math.Min(1e5, plot.Left + (v - xmin) / (xmax - xmin) * plot.Width));
                Func<double, float> py = v => (float)Math.Max(-1e5, Math.Min(1e5, plot.Bottom - (v - ymin) / (ymax - ymin) * plot.Height));

                for (int k = 0; k <= 4; k++)
                {
                    double xv = xmin + (xmax - xmin) * k / 4, yv = ymin + (ymax - ymin) * k / 4;
                    float gx = px(xv), gy = py(yv);
                    g.DrawLine(gridPen, gx, plot.Top, gx, plot.Bottom);
                    g.DrawLine(gridPen, plot.Left, gy, plot.Right, gy);
                    string xs = Label(xv);
                    g.DrawString(xs, Font, text, gx - g.MeasureString(xs, Font).Width / 2, plot.Bottom + 3);
                    string ys = Label(AxisValue(yv, logY));
                    g.DrawString(ys, Font, text, plot.Left - 4 - g.MeasureString(ys, Font).Width, gy - lineH / 2);
                }
                g.DrawRectangle(axisPen, plot);

                if (!string.IsNullOrEmpty(PeString.XAxisLabel))
                    g.DrawString(PeString.XAxisLabel, Font, text, new RectangleF(plot.Left, plot.Bottom + lineH + 4, plot.Width, lineH), center);
                if (!string.IsNullOrEmpty(PeString.YAxisLabel))
                {
                    GraphicsState state = g.Save();
                    g.TranslateTransform(2, plot.Top + plot.Height / 2f);
                    g.RotateTransform(-90);
                    g.DrawString(PeString.YAxisLabel, Font, text, new RectangleF(-plot.Height / 2f, 0, plot.Height, lineH), center);
                    g.Restore(state);
                }

                float lx = plot.Left, ly = Height - lineH - 2;
                foreach (int s in legend)
                {
                    using (var pen = new Pen(SubsetColor(s), 2)) g.DrawLine(pen, lx, ly + lineH / 2f, lx + 16, ly + lineH / 2f);
                    g.DrawString(PeString.SubsetLabels[s], Font, text, lx + 20, ly);
                    lx += 32 + g.MeasureString(PeString.SubsetLabels[s], Font).Width;
                }

                g.SetClip(plot);
                var run = new List<PointF>();
                bool markers = PePlot.Method == SGraphPlottingMethod.PointsPlusLine && points <= plot.Width / 2;
                for (int s = 0; s < subsets; s++)
                    using (var pen = new Pen(SubsetColor(s)))
                    using (var brush = new SolidBrush(SubsetColor(s)))
                    {
                        run.Clear();
                        for (int i = 0; i <= points; i++)
                        {
                            double x, y;
                            if (i < points && TryPoint(s, i, logY, out x, out y))
                            {
                                var p = new PointF(px(x), py(y));
                                if (PePlot.Method == SGraphPlottingMethod.StairStep && run.Count > 0)
                                    run.Add(new PointF(p.X, run[run.Count - 1].Y));
                                run.Add(p);
                                if (markers) g.FillRectangle(brush, p.X - 1.5f, p.Y - 1.5f, 3, 3);
                                continue;
                            }
                            if (run.Count > 1) g.DrawLines(pen, Thin(run));
                            run.Clear();
                        }
                    }
                g.ResetClip();
                if (dragging) g.DrawRectangle(axisPen, Frame());
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            dragging = e.Button == MouseButtons.Left && PeUserInterface.Allow.Zooming != AllowZooming.None && shownPlot.Contains(e.Location);
            dragFrom = dragTo = e.Location;
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (!dragging) return;
            dragTo = e.Location;
            Invalidate();
        }

        /// <summary>Ends a drag: the chart shows the dragged range of x (Horizontal), or of x and y
        /// (HorzAndVert), until PeFunction.UndoZoom.</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (!dragging) return;
            dragging = false;
            dragTo = e.Location;
            Rectangle r = Frame();
            if (r.Width > 2 && r.Height > 2)
            {
                Func<int, double> dx = v => shown[0] + (v - shownPlot.Left) * (shown[1] - shown[0]) / shownPlot.Width;
                Func<int, double> dy = v => shown[2] + (shownPlot.Bottom - v) * (shown[3] - shown[2]) / shownPlot.Height;
                zoom = PeUserInterface.Allow.Zooming == AllowZooming.Horizontal
                    ? new[] { dx(r.Left), dx(r.Right) }
                    : new[] { dx(r.Left), dx(r.Right), dy(r.Bottom), dy(r.Top) };
            }
            Invalidate();
        }

        /// <summary>The dragged rectangle within the plot; a horizontal zoom takes the plot's height.</summary>
        private Rectangle Frame()
        {
            var r = Rectangle.FromLTRB(Math.Min(dragFrom.X, dragTo.X), Math.Min(dragFrom.Y, dragTo.Y),
                                       Math.Max(dragFrom.X, dragTo.X), Math.Max(dragFrom.Y, dragTo.Y));
            if (PeUserInterface.Allow.Zooming == AllowZooming.Horizontal) { r.Y = shownPlot.Top; r.Height = shownPlot.Height; }
            return Rectangle.Intersect(r, shownPlot);
        }

        private static double AxisValue(double v, bool log)
        {
            return log ? Math.Pow(10, v) : v;
        }

        /// <summary>Reduces consecutive points that fall in one pixel column to the first, lowest,
        /// highest and last of them, so long traces draw quickly and keep their shape.</summary>
        private static PointF[] Thin(List<PointF> run)
        {
            var o = new List<PointF>();
            for (int i = 0, j; i < run.Count; i = j + 1)
            {
                int col = (int)run[i].X;
                float lo = run[i].Y, hi = lo;
                for (j = i; j + 1 < run.Count && (int)run[j + 1].X == col; j++)
                {
                    lo = Math.Min(lo, run[j + 1].Y);
                    hi = Math.Max(hi, run[j + 1].Y);
                }
                o.Add(run[i]);
                if (j > i) { o.Add(new PointF(col, lo)); o.Add(new PointF(col, hi)); o.Add(run[j]); }
            }
            return o.ToArray();
        }

        private static string Label(double v)
        {
            double a = Math.Abs(v);
            return v.ToString(a >= 1e6 || (a > 0 && a < 1e-3) ? "G3" : a >= 100 ? "0" : "0.###");
        }

        private Color SubsetColor(int s)
        {
            Color c = PePlot.SubsetColors[s];
            return c.IsEmpty ? defaultColors[s % defaultColors.Length] : c;
        }
    }

    public static class Api
    {
        private const int AppendYData = 3276;
        private const int AppendXData = 3658;

        /// <summary>Appends count points to every subset of the chart with this handle: property
        /// 3276 gives the new Y values, 3658 the new X values, subset after subset. The chart keeps
        /// its Points, so the oldest points drop out (a rolling window).</summary>
        public static void PEvsetW(IntPtr hObject, int property, float[] data, int count)
        {
            Pesgo chart = Pesgo.FromHObject(hObject);
            if (chart == null || data == null || count <= 0) return;
            PeDataArray target = property == AppendYData ? chart.PeData.Y : property == AppendXData ? chart.PeData.X : null;
            // Only the Y-append and X-append property numbers are handled, and any other number
            // does nothing in this stub, whereas the library's PEvsetW sets array properties in
            // general.
            if (target == null) return;
            for (int s = 0; s < chart.PeData.Subsets && (s + 1) * count <= data.Length; s++)
                target.Append(s, chart.PeData.Points, data, s * count, count);
        }
    }
}
