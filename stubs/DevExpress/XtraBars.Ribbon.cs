// Stand-in for the DevExpress.XtraBars.Ribbon library (ribbon form, ribbon with pages and groups, application menu,
// radial menu, status bar), written from the calls the DDE Control program (DDE_Control) makes.
// Built on plain WinForms: the ribbon is a TabControl docked at the top, one tab per page, the groups side by side
// on it, each group a panel of its items' controls with its caption below; the application button opens a menu of
// the application menu's items; the status bar is a StatusStrip docked at the bottom.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars.Ribbon
{
    [Flags]
    public enum RibbonItemStyles { Default = 0, Large = 1 }

    public enum RibbonControlStyle { Default, Office2010 }

    public class RibbonForm : Form
    {
        public RibbonControl Ribbon { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
        /// <summary>
        /// AllowFormGlass is only stored, and this form does not draw the ribbon into its title bar
        /// as a DevExpress ribbon form does.
        /// </summary>
        public DefaultBoolean AllowFormGlass { get; set; }
    }

    public class RibbonControl : Control, ISupportInitialize
    {
        readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };
        readonly Button appButton = new Button { Text = "File", Dock = DockStyle.Top, Height = 26, FlatStyle = FlatStyle.Flat, BackColor = Color.SteelBlue, ForeColor = Color.White };
        readonly Panel appPanel = new Panel { Dock = DockStyle.Left, Width = 64, Visible = false };
        PopupMenuBase appMenu;

        public RibbonControl()
        {
            Dock = DockStyle.Top;
            Height = 147;
            Pages = new RibbonPageCollection(tabs);
            appPanel.Controls.Add(appButton);
            Controls.Add(tabs);
            Controls.Add(appPanel);
            appButton.Click += (s, e) => appMenu.ShowMenu(appButton);
        }

        public List<BarItem> Items { get; } = new List<BarItem>();
        /// <summary>
        /// This is a plain button that is never placed in any view, unlike the DevExpress one,
        /// which minimizes and restores the ribbon.
        /// </summary>
        public BarItem ExpandCollapseItem { get; } = new BarButtonItem();
        public RibbonPageCollection Pages { get; private set; }
        public List<RepositoryItem> RepositoryItems { get; } = new List<RepositoryItem>();
        public int MaxItemId { get; set; }
        /// <summary>
        /// RibbonStyle is only stored here, whereas in DevExpress it switches the ribbon's look,
        /// such as the Office 2010 layout.
        /// </summary>
        public RibbonControlStyle RibbonStyle { get; set; }
        public RibbonStatusBar StatusBar { get; set; }

        public PopupMenuBase ApplicationButtonDropDownControl
        {
            get { return appMenu; }
            set { appMenu = value; appPanel.Visible = value != null; }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class RibbonPageCollection : IEnumerable<RibbonPage>
    {
        readonly List<RibbonPage> pages = new List<RibbonPage>();
        readonly TabControl tabs;

        internal RibbonPageCollection(TabControl tabs) { this.tabs = tabs; }

        public void AddRange(RibbonPage[] range)
        {
            foreach (var page in range)
            {
                pages.Add(page);
                tabs.TabPages.Add(page.View);
            }
        }

        public RibbonPage this[int index] { get { return pages[index]; } }
        public IEnumerator<RibbonPage> GetEnumerator() { return pages.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return pages.GetEnumerator(); }
    }

    public class RibbonPage
    {
        readonly FlowLayoutPanel groupsPanel = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, AutoScroll = true };
        internal readonly TabPage View = new TabPage { BackColor = Color.White };

        public RibbonPage()
        {
            View.Controls.Add(groupsPanel);
            Groups = new RibbonPageGroupCollection(groupsPanel);
        }

        public RibbonPageGroupCollection Groups { get; private set; }
        public string Name { get { return View.Name; } set { View.Name = value; } }
        public string Text { get { return View.Text; } set { View.Text = value; } }
    }

    public class RibbonPageGroupCollection : IEnumerable<RibbonPageGroup>
    {
        readonly List<RibbonPageGroup> groups = new List<RibbonPageGroup>();
        readonly Control panel;

        internal RibbonPageGroupCollection(Control panel) { this.panel = panel; }

        public void AddRange(RibbonPageGroup[] range)
        {
            foreach (var group in range)
            {
                groups.Add(group);
                panel.Controls.Add(group.View);
            }
        }

        public IEnumerator<RibbonPageGroup> GetEnumerator() { return groups.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return groups.GetEnumerator(); }
    }

    // A panel of item controls: large buttons one per column, small items (switches, edit items) stacked in columns.
    public class RibbonPageGroup
    {
        const int AreaHeight = 90;
        readonly Label caption = new Label { Dock = DockStyle.Bottom, Height = 18, TextAlign = ContentAlignment.MiddleCenter, ForeColor = Color.DimGray };
        readonly List<KeyValuePair<BarItem, Control>> views = new List<KeyValuePair<BarItem, Control>>();
        internal readonly Panel View = new Panel { Height = AreaHeight + 20, Margin = new Padding(0, 0, 2, 0) };
        bool visible = true;

        public RibbonPageGroup()
        {
            View.Controls.Add(caption);
            View.Paint += (s, e) => e.Graphics.DrawLine(Pens.LightGray, View.Width - 1, 2, View.Width - 1, View.Height - 4);
            ItemLinks.Added += item =>
            {
                var c = item.CreateView();
                views.Add(new KeyValuePair<BarItem, Control>(item, c));
                View.Controls.Add(c);
                item.Changed += (s, e) => LayoutItems();
                LayoutItems();
            };
            LayoutItems();
        }

        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public string Name { get; set; }
        public string Text { get { return caption.Text; } set { caption.Text = value; LayoutItems(); } }
        public bool Visible { get { return visible; } set { visible = value; View.Visible = value; } }

        /// <summary>
        /// Columns fill by height up to the 90-pixel area rather than by the fixed count of small
        /// items per column that DevExpress uses, and a group never collapses when space runs
        /// short; the page scrolls instead.
        /// </summary>
        void LayoutItems()
        {
            int x = 4, y = 2, column = 0;
            foreach (var v in views)
            {
                Control c = v.Value;
                if (!v.Key.Shown) continue;
                if (c.AutoSize) c.Size = c.PreferredSize;
                bool small = c.Height < 40;
                if (y > 2 && (!small || y + c.Height > AreaHeight))
                {
                    x += column + 4;
                    y = 2;
                    column = 0;
                }
                c.Location = new Point(x, y);
                if (small)
                {
                    y += c.Height + 6;
                    column = Math.Max(column, c.Width);
                }
                else x += c.Width + 4;
            }
            View.Width = Math.Max(x + column + 6, TextRenderer.MeasureText(Text, caption.Font).Width + 16);
            View.Invalidate();
        }
    }

    // Menu items shared by the application menu and the radial menu.
    public class PopupMenuBase : Component, ISupportInitialize
    {
        ContextMenuStrip menu;

        public PopupMenuBase(IContainer container) { if (container != null) container.Add(this); }

        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public string Name { get; set; }
        public RibbonControl Ribbon { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        internal void ShowMenu(Control at)
        {
            // The menu is built on first show only, so links added to ItemLinks later never
            // appear, where DevExpress shows the current links; RadialMenu also opens as this
            // plain list, not as a circular menu.
            if (menu == null)
            {
                menu = new ContextMenuStrip();
                foreach (var item in ItemLinks) menu.Items.Add(item.CreateMenuItem());
            }
            menu.Show(at, new Point(0, at.Height));
        }
    }

    public class ApplicationMenu : PopupMenuBase
    {
        public ApplicationMenu(IContainer container) : base(container) { }
    }

    public class RadialMenu : PopupMenuBase
    {
        public RadialMenu(IContainer container) : base(container) { }
    }

    public class RibbonStatusBar : StatusStrip
    {
        public RibbonStatusBar()
        {
            ItemLinks.Added += item =>
            {
                var s = item as BarStaticItem;
                Items.Add(s != null ? s.CreateStatusLabel() : item.CreateMenuItem());
            };
        }

        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public RibbonControl Ribbon { get; set; }
    }
}
