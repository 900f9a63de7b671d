// Stand-in for the DevExpress.XtraBars library (the bar items a ribbon shows: buttons, toggle switches, edit items,
// status captions), written from the calls the DDE Control program (DDE_Control) makes.
// Each item draws itself as plain WinForms controls; one item may be shown in several places (ribbon group,
// application menu, status bar), and every view follows the item's caption, glyph, state and visibility.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, OnlyInCustomizing }

    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item) { Item = item; }
        public BarItem Item { get; private set; }
    }

    // Appearances of an item by state.
    public class StateAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Disabled { get; } = new AppearanceObject();
    }

    // The items a ribbon group, menu or status bar shows, in order.
    public class BarItemLinkCollection : IEnumerable<BarItem>
    {
        readonly List<BarItem> items = new List<BarItem>();
        internal event Action<BarItem> Added;

        public void Add(BarItem item)
        {
            items.Add(item);
            Added?.Invoke(item);
        }

        public IEnumerator<BarItem> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }

    public class BarItem : Component
    {
        string caption = "";
        Image glyph, largeGlyph;
        BarItemVisibility visibility;
        static readonly ToolTip tips = new ToolTip();

        public int Id { get; set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public DefaultBoolean AllowGlyphSkinning { get; set; }
        public string Caption { get { return caption; } set { caption = value; OnChanged(); } }
        public Image Glyph { get { return glyph; } set { glyph = value; OnChanged(); } }
        public Image LargeGlyph { get { return largeGlyph; } set { largeGlyph = value; OnChanged(); } }
        public BarItemVisibility Visibility { get { return visibility; } set { visibility = value; OnChanged(); } }

        public event ItemClickEventHandler ItemClick;
        internal event EventHandler Changed;

        internal bool Shown { get { return visibility == BarItemVisibility.Always; } }
        internal virtual int ViewWidth { get { return 0; } }

        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }

        internal void PerformClick() { ItemClick?.Invoke(this, new ItemClickEventArgs(this)); }

        // Runs update now and whenever the item changes, until the view is disposed.
        internal void Bind(Component view, Action update)
        {
            EventHandler h = (s, e) => update();
            update();
            Changed += h;
            view.Disposed += (s, e) => Changed -= h;
        }

        internal static Image Scale(Image image, int size)
        {
            return image == null ? null : new Bitmap(image, new Size(size, size));
        }

        // A large ribbon button: glyph above the caption.
        internal virtual Control CreateView()
        {
            var b = new Button { TextImageRelation = TextImageRelation.ImageAboveText, FlatStyle = FlatStyle.Flat, Height = 88 };
            b.FlatAppearance.BorderSize = 0;
            b.Click += (s, e) => PerformClick();
            Bind(b, () =>
            {
                b.Text = Caption;
                b.Image = Scale(LargeGlyph ?? Glyph, 32);
                b.Width = ViewWidth > 0 ? ViewWidth : Math.Max(64, TextRenderer.MeasureText(Caption, b.Font).Width + 12);
                b.Visible = Shown;
                tips.SetToolTip(b, SuperTip == null ? null : SuperTip.ToString());
            });
            return b;
        }

        // A line of a drop-down menu: small glyph beside the caption.
        internal ToolStripItem CreateMenuItem()
        {
            var m = new ToolStripMenuItem();
            m.Click += (s, e) => PerformClick();
            Bind(m, () =>
            {
                m.Text = Caption;
                m.Image = Scale(Glyph ?? LargeGlyph, 16);
                m.Visible = Shown;
            });
            return m;
        }
    }

    public class BarButtonItem : BarItem
    {
        public Ribbon.RibbonItemStyles RibbonStyle { get; set; }
        public int LargeWidth { get; set; }
        internal override int ViewWidth { get { return LargeWidth; } }
    }

    public class BarCheckItem : BarItem
    {
    }

    // An on/off switch; CheckedChanged fires on every real change, made by the user or in code.
    public class BarToggleSwitchItem : BarItem
    {
        bool isChecked;

        public event ItemClickEventHandler CheckedChanged;

        public bool Checked
        {
            get { return isChecked; }
            set
            {
                if (isChecked == value) return;
                isChecked = value;
                OnChanged();
                CheckedChanged?.Invoke(this, new ItemClickEventArgs(this));
            }
        }

        public bool BindableChecked { get { return Checked; } set { Checked = value; } }

        internal override Control CreateView()
        {
            var c = new CheckBox { AutoSize = true, Margin = Padding.Empty };
            c.CheckedChanged += (s, e) => Checked = c.Checked;
            Bind(c, () => { c.Text = Caption; c.Checked = Checked; c.Visible = Shown; });
            return c;
        }
    }

    // A caption with a text box; what the user types is the EditValue.
    public class BarEditItem : BarItem
    {
        object editValue;
        int editWidth = 80;

        public RepositoryItem Edit { get; set; }
        public bool VisibleWhenVertical { get; set; }
        public int EditWidth { get { return editWidth; } set { editWidth = value; OnChanged(); } }

        public object EditValue
        {
            get { return editValue; }
            set
            {
                if (Equals(editValue, value)) return;
                editValue = value;
                OnChanged();
            }
        }

        internal override Control CreateView()
        {
            var p = new FlowLayoutPanel { AutoSize = true, WrapContents = false, Margin = Padding.Empty };
            var l = new Label { AutoSize = true, Anchor = AnchorStyles.Left };
            var t = new TextBox();
            p.Controls.Add(l);
            p.Controls.Add(t);
            t.TextChanged += (s, e) => EditValue = t.Text;
            Bind(p, () =>
            {
                l.Text = Caption;
                t.Width = EditWidth;
                string text = Convert.ToString(EditValue);
                if (t.Text != text) t.Text = text;
                p.Visible = Shown;
            });
            return p;
        }
    }

    // A caption on the status bar.
    public class BarStaticItem : BarItem
    {
        public StringAlignment TextAlignment { get; set; }
        public StateAppearances ItemInMenuAppearance { get; } = new StateAppearances();

        internal ToolStripItem CreateStatusLabel()
        {
            var l = new ToolStripStatusLabel();
            Bind(l, () =>
            {
                l.Text = Caption;
                l.TextAlign = TextAlignment == StringAlignment.Near ? ContentAlignment.MiddleLeft
                    : TextAlignment == StringAlignment.Center ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleRight;
                l.Image = Scale(Glyph, 16);
                l.Visible = Shown;
            });
            return l;
        }
    }
}
