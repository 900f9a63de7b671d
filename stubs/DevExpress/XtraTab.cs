// Stand-in for the DevExpress.XtraTab library (tab control and pages), written from the calls the DDE Control
// program (DDE_Control) makes. Page headers are drawn with each page's header font and colour; a page whose
// PageEnabled is False cannot be selected.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{
    public class PageAppearance
    {
        public AppearanceObject Header { get; } = new AppearanceObject();
    }

    public class XtraTabPage : TabPage
    {
        bool pageEnabled = true;

        public XtraTabPage() { Appearance.Header.Changed += (s, e) => Parent?.Invalidate(); }

        public PageAppearance Appearance { get; } = new PageAppearance();

        public bool PageEnabled
        {
            get { return pageEnabled; }
            set { pageEnabled = value; Parent?.Invalidate(); }
        }
    }

    public class TabPageEventArgs : EventArgs
    {
        public TabPageEventArgs(XtraTabPage page, int pageIndex) { Page = page; PageIndex = pageIndex; }
        public XtraTabPage Page { get; }
        public int PageIndex { get; }
    }

    public delegate void TabPageEventHandler(object sender, TabPageEventArgs e);

    public class XtraTabControl : TabControl, ISupportInitialize
    {
        XtraTabPage pendingPage;

        public XtraTabControl() { DrawMode = TabDrawMode.OwnerDrawFixed; }

        public new event TabPageEventHandler Selected;

        // A page chosen before it is added is selected when it arrives.
        public XtraTabPage SelectedTabPage
        {
            get { return SelectedTab as XtraTabPage; }
            set { if (TabPages.Contains(value)) SelectedTab = value; else pendingPage = value; }
        }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control == pendingPage) { pendingPage = null; SelectedTab = (TabPage)e.Control; }
        }

        protected override void OnSelecting(TabControlCancelEventArgs e)
        {
            var page = e.TabPage as XtraTabPage;
            if (page != null && !page.PageEnabled) e.Cancel = true;
            base.OnSelecting(e);
        }

        protected override void OnSelected(TabControlEventArgs e)
        {
            base.OnSelected(e);
            Selected?.Invoke(this, new TabPageEventArgs(e.TabPage as XtraTabPage, e.TabPageIndex));
        }

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            base.OnDrawItem(e);
            var page = TabPages[e.Index];
            var header = (page as XtraTabPage)?.Appearance.Header;
            // The stub takes the header font whenever one is set and ignores Options.UseFont,
            // unlike the fore colour two lines below; DevExpress applies an appearance font only
            // when UseFont is true.
            Font font = header?.Font ?? Font;
            Color color = (page as XtraTabPage)?.PageEnabled == false ? SystemColors.GrayText
                : header != null && header.Options.UseForeColor ? header.ForeColor : ForeColor;
            TextRenderer.DrawText(e.Graphics, page.Text, font, e.Bounds, color, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }
}
