// Stand-in for the DevExpress.XtraBars.Navigation library (the tile navigation pane with its categories, items and
// buttons), written from the calls the DDE Control program (DDE_Control) makes.
// The pane is one bar: its main buttons on the left, then each category's caption followed by its item tiles in the
// tiles' colours, and the right-aligned buttons at the right. Clicking a tile selects it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Navigation
{
    public enum NavButtonAlignment { Default, Right }
    public enum TileBarItemSize { Default }

    public delegate void NavElementClickEventHandler(object sender, NavElementEventArgs e);
    public delegate void TileNavElementEventHandler(object sender, TileNavElementEventArgs e);

    public class NavElementEventArgs : EventArgs
    {
        public NavElementEventArgs(NavElement element) { Element = element; }
        public NavElement Element { get; private set; }
    }

    public class TileNavElementEventArgs : EventArgs
    {
        public TileNavElementEventArgs(NavElement element) { Element = element; }
        public NavElement Element { get; private set; }
    }

    public class NavElement
    {
        public string Caption { get; set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public Image Glyph { get; set; }

        public event NavElementClickEventHandler ElementClick;

        internal void PerformClick() { ElementClick?.Invoke(this, new NavElementEventArgs(this)); }
    }

    public class NavButton : NavElement
    {
        public NavButtonAlignment Alignment { get; set; }
        public bool IsMain { get; set; }
    }

    public class TileItemAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
    }

    public class TileDropDownOptions
    {
        public Color BeakColor { get; set; }
    }

    public class TileNavPaneDropDownOptions
    {
        public Color BackColor { get; set; }
    }

    // The tile that shows an element.
    public class TileNavTile
    {
        public TileItemAppearances AppearanceItem { get; } = new TileItemAppearances();
        public TileDropDownOptions DropDownOptions { get; } = new TileDropDownOptions();
        public TileBarItemSize ItemSize { get; set; }
    }

    public class TileNavElement : NavElement
    {
        public string TileText { get; set; }
        public TileNavTile Tile { get; } = new TileNavTile();
    }

    public class TileNavItem : TileNavElement
    {
    }

    public class TileNavCategory : TileNavElement
    {
        public TileNavItemCollection Items { get; } = new TileNavItemCollection();
        public TileNavPaneDropDownOptions OptionsDropDown { get; } = new TileNavPaneDropDownOptions();
        public TileNavCategoryCollection OwnerCollection { get; set; }
    }

    // A list whose Add returns the new element's index; Changed tells the pane to redraw.
    public class NavElementList<T> : IEnumerable<T>
    {
        readonly List<T> items = new List<T>();
        internal event EventHandler Changed;

        public int Add(T item)
        {
            items.Add(item);
            OnChanged();
            return items.Count - 1;
        }

        public void Clear()
        {
            items.Clear();
            OnChanged();
        }

        public int Count { get { return items.Count; } }
        public T this[int index] { get { return items[index]; } }
        public IEnumerator<T> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
        internal void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    public class TileNavItemCollection : NavElementList<TileNavItem> { }
    public class TileNavCategoryCollection : NavElementList<TileNavCategory> { }
    public class NavButtonCollection : NavElementList<NavButton> { }

    public class TileNavPane : Control
    {
        readonly FlowLayoutPanel left = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, AutoScroll = true };
        readonly FlowLayoutPanel right = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, WrapContents = false };
        readonly ToolTip tips = new ToolTip();
        NavElement selected;
        bool pending;

        public TileNavPane()
        {
            Controls.Add(left);
            Controls.Add(right);
            BackColor = Color.FromArgb(45, 45, 48);
            Buttons.Changed += (s, e) => Rebuild();
            Categories.Changed += (s, e) =>
            {
                foreach (var c in Categories) { c.Items.Changed -= ItemsChanged; c.Items.Changed += ItemsChanged; }
                Rebuild();
            };
        }

        public TileNavCategoryCollection Categories { get; } = new TileNavCategoryCollection();
        public NavButtonCollection Buttons { get; } = new NavButtonCollection();
        public TileNavCategory DefaultCategory { get; } = new TileNavCategory();
        public TileNavPaneDropDownOptions OptionsPrimaryDropDown { get; } = new TileNavPaneDropDownOptions();
        public TileNavPaneDropDownOptions OptionsSecondaryDropDown { get; } = new TileNavPaneDropDownOptions();
        /// <summary>
        /// These three settings are only stored in this stub, whereas in DevExpress
        /// AllowGlyphSkinning tints glyphs with the skin colour and ButtonPadding sets the space
        /// around the buttons.
        /// </summary>
        public bool AllowGlyphSkinning { get; set; }
        public bool ContinuousNavigation { get; set; }
        public Padding ButtonPadding { get; set; }

        public event TileNavElementEventHandler SelectedElementChanged;

        // Selecting another element, in code or by a click, raises SelectedElementChanged.
        public NavElement SelectedElement
        {
            get { return selected; }
            set
            {
                if (selected == value) return;
                selected = value;
                Rebuild();
                SelectedElementChanged?.Invoke(this, new TileNavElementEventArgs(value));
            }
        }

        void ItemsChanged(object sender, EventArgs e) { Rebuild(); }

        // Redraws once the current changes are done, so that appearances set after Add show.
        void Rebuild()
        {
            // Only collection changes and selection changes reach this, so a caption, glyph or
            // appearance set on an element after its tiles are built stays unseen until the next
            // such change, whereas DevExpress repaints the element when these change.
            if (pending) return;
            pending = true;
            if (IsHandleCreated) BeginInvoke((Action)BuildTiles);
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (pending) BeginInvoke((Action)BuildTiles);
        }

        void BuildTiles()
        {
            pending = false;
            SuspendLayout();
            foreach (var panel in new[] { left, right })
            {
                var old = new List<Control>();
                foreach (Control c in panel.Controls) old.Add(c);
                panel.Controls.Clear();
                foreach (var c in old) c.Dispose();
            }
            foreach (var b in Buttons)
                if (b.Alignment != NavButtonAlignment.Right) left.Controls.Add(Tile(b, null, false));
            foreach (var category in Categories)
            {
                // Each category's items are laid out inline after its caption in this stub,
                // whereas DevExpress shows them in a drop-down tile bar when the category is
                // clicked.
                left.Controls.Add(Tile(category, category.Tile, true));
                foreach (var item in category.Items) left.Controls.Add(Tile(item, item.Tile, false));
            }
            foreach (var b in Buttons)
                if (b.Alignment == NavButtonAlignment.Right) right.Controls.Add(Tile(b, null, false));
            ResumeLayout();
        }

        Control Tile(NavElement element, TileNavTile tile, bool category)
        {
            var normal = tile != null ? tile.AppearanceItem.Normal : null;
            var b = new Button
            {
                Text = element is TileNavElement && ((TileNavElement)element).TileText != null ? ((TileNavElement)element).TileText : element.Caption,
                Image = element.Glyph == null ? null : new Bitmap(element.Glyph, new Size(24, 24)),
                TextImageRelation = TextImageRelation.ImageBeforeText, FlatStyle = FlatStyle.Flat, AutoSize = true,
                Height = Math.Max(24, Height - 8), Margin = new Padding(2, 3, 2, 3), ForeColor = Color.White,
                BackColor = normal != null && !normal.BackColor.IsEmpty ? normal.BackColor : BackColor
            };
            if (normal != null && normal.Font != null) b.Font = category ? new Font(normal.Font, FontStyle.Bold) : normal.Font;
            b.FlatAppearance.BorderColor = element == selected ? Color.Yellow : b.BackColor;
            b.FlatAppearance.BorderSize = 2;
            // A SuperTip becomes a plain WinForms tooltip of its ToString text here, where
            // DevExpress shows a formatted super tooltip.
            if (element.SuperTip != null) tips.SetToolTip(b, element.SuperTip.ToString());
            b.Click += (s, e) =>
            {
                OnClick(e);
                if (element is TileNavElement) SelectedElement = element;
                element.PerformClick();
            };
            return b;
        }
    }
}
