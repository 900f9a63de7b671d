// Stand-in for the DevExpress.XtraLayout library (layout control, items, groups), written from the calls the DDE
// Control program (DDE_Control) makes. The controls keep their own designer (auto-scaled) bounds, but reach to
// the control's right indent; the layout control draws each item's caption (Text) left of its control, on its rows.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraLayout
{
    public enum TextAlignModeItem { UseParentOptions, AutoSize, CustomSize }
    public enum SizeConstraintsType { Default, SupportHorzAlignment, Custom }

    public class BaseLayoutItem : Component, ISupportInitialize
    {
        string text;
        public string Name { get; set; }
        // The program renames a caption at run time (MCASettings2's "Target Value"): its layout control redraws.
        public string Text { get { return text; } set { text = value; (this as LayoutControlItem)?.Control?.Parent?.Invalidate(); } }
        public string CustomizationFormText { get; set; }
        public bool TextVisible { get; set; } = true;
        public Point Location { get; set; }
        public Size Size { get; set; }
        public Size TextSize { get; set; }
        public bool AllowHotTrack { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class LayoutControlItem : BaseLayoutItem
    {
        public Control Control { get; set; }
        public Size MaxSize { get; set; }
        public Size MinSize { get; set; }
        public SizeConstraintsType SizeConstraintsType { get; set; }
        public TextAlignModeItem TextAlignMode { get; set; }
        public int TextToControlDistance { get; set; }
    }

    public class EmptySpaceItem : BaseLayoutItem { }

    public class LayoutItemCollection : Collection<BaseLayoutItem>
    {
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) Add(i); }
    }

    public class LayoutControlGroup : BaseLayoutItem
    {
        public LayoutItemCollection Items { get; } = new LayoutItemCollection();
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public bool GroupBordersVisible { get; set; } = true;
    }

    public class LayoutControl : Panel, ISupportInitialize
    {
        // Distance from an item's corner to its content (group and item padding).
        const int Indent = 12;
        LayoutControlGroup root;

        public LayoutControl() { AutoScroll = true; }

        public LayoutControlGroup Root { get { return root; } set { root = value; Invalidate(); } }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        protected override void OnLayout(LayoutEventArgs e)
        {
            if (root != null) Stretch(root);
            base.OnLayout(e);
        }

        // Items fill the control's width: each field, unless its size is fixed, ends at the right indent.
        void Stretch(LayoutControlGroup group)
        {
            // Mono's client area takes in the vertical scroll bar.
            int width = ClientSize.Width - (VerticalScroll.Visible ? SystemInformation.VerticalScrollBarWidth : 0);
            foreach (var item in group.Items)
            {
                if (item is LayoutControlGroup) { Stretch((LayoutControlGroup)item); continue; }
                var c = (item as LayoutControlItem)?.Control;
                if (c != null && ((LayoutControlItem)item).SizeConstraintsType != SizeConstraintsType.Custom)
                    c.Width = System.Math.Max(Indent, width - Indent - c.Left + AutoScrollPosition.X);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (root != null) DrawCaptions(e.Graphics, root);
        }

        void DrawCaptions(Graphics g, LayoutControlGroup group)
        {
            foreach (var item in group.Items)
            {
                if (item is LayoutControlGroup) { DrawCaptions(g, (LayoutControlGroup)item); continue; }
                var c = (item as LayoutControlItem)?.Control;
                if (!item.TextVisible || string.IsNullOrEmpty(item.Text) || item.TextSize.Width <= 0 || c == null) continue;
                int left = item.Location.X + Indent + AutoScrollPosition.X;
                var area = new Rectangle(left, c.Top, c.Left - left, c.Height);
                TextRenderer.DrawText(g, item.Text, Font, area, ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
            }
        }
    }
}
