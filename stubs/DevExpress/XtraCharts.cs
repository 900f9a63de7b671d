// Stand-in for the DevExpress.XtraCharts library (chart control with series of points), written from the calls the
// DDE Control program (DDE_Control) makes. Each series is drawn as bars (or a line) of its points' first
// values over a zero-based value axis.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraCharts
{
    public enum ViewType { Bar, Line }

    public class SeriesPoint
    {
        public SeriesPoint(object argument, params double[] values) { Argument = argument; Values = values; }
        public object Argument { get; set; }
        public double[] Values { get; set; }
    }

    public class Series
    {
        public Series(string name, ViewType view) { Name = name; View = view; }
        public string Name { get; set; }
        public ViewType View { get; set; }
        public List<SeriesPoint> Points { get; } = new List<SeriesPoint>();
    }

    public class ChartControl : Control
    {
        static readonly Color[] Palette = { Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod };

        public ChartControl() { DoubleBuffered = true; BackColor = Color.White; }

        public List<Series> Series { get; } = new List<Series>();

        public void RefreshData() { Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var plot = new Rectangle(40, 10, Width - 50, Height - 40);
            int slots = Series.Count == 0 ? 0 : Series.Max(s => s.Points.Count);
            if (plot.Width <= 0 || plot.Height <= 0 || slots == 0) return;
            double max = Math.Max(1e-9, Series.SelectMany(s => s.Points).Select(p => p.Values.Length > 0 ? p.Values[0] : 0).DefaultIfEmpty(0).Max());
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom);
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom);
            TextRenderer.DrawText(g, max.ToString("G4"), Font, new Point(2, plot.Top), ForeColor);
            TextRenderer.DrawText(g, "0", Font, new Point(2, plot.Bottom - Font.Height), ForeColor);
            float slot = (float)plot.Width / slots;
            for (int si = 0; si < Series.Count; si++)
            {
                var series = Series[si];
                var color = Palette[si % Palette.Length];
                // Negative values are drawn as zero-height bars on an axis that always starts at
                // zero, where DevExpress extends the value axis and draws such bars below zero.
                var tops = series.Points.Select((p, i) => new PointF(plot.Left + slot * (i + 0.5f),
                    plot.Bottom - (float)(Math.Max(0, p.Values.Length > 0 ? p.Values[0] : 0) / max * plot.Height))).ToArray();
                if (series.View == ViewType.Line && tops.Length > 1) using (var pen = new Pen(color, 2)) g.DrawLines(pen, tops);
                else
                {
                    float width = slot * 0.8f / Series.Count;
                    using (var brush = new SolidBrush(color))
                        for (int i = 0; i < tops.Length; i++)
                            g.FillRectangle(brush, plot.Left + slot * i + slot * 0.1f + width * si, tops[i].Y, width, plot.Bottom - tops[i].Y);
                }
                // Argument labels come from the first series only, and no legend is drawn, unlike
                // DevExpress.
                if (si == 0)
                    for (int i = 0; i < series.Points.Count; i++)
                        TextRenderer.DrawText(g, Convert.ToString(series.Points[i].Argument), Font,
                            new Rectangle((int)(plot.Left + slot * i), plot.Bottom + 2, (int)slot, Font.Height), ForeColor, TextFormatFlags.HorizontalCenter);
            }
        }
    }
}
