// Stand-in for the DevExpress.XtraBars.Docking2010 and DevExpress.XtraBars.Docking libraries (document manager with
// its widget and tabbed views, dock manager), written from the calls the DDE Control program (DDE_Control)
// makes. The widget view is the one that shows documents: a scrolling column of captioned panels, one per document,
// each with its own height and caption colour and a close button on its caption.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraBars.Docking2010.Views;

namespace DevExpress.XtraBars.Docking2010
{
    // Puts its view's documents into the container control.
    public class DocumentManager : Component, ISupportInitialize
    {
        ContainerControl container;
        BaseView view;

        public DocumentManager(IContainer container) { if (container != null) container.Add(this); }

        public ContainerControl ContainerControl { get { return container; } set { container = value; Attach(); } }
        public BaseView View { get { return view; } set { view = value; Attach(); } }
        public List<BaseView> ViewCollection { get; } = new List<BaseView>();
        public DefaultBoolean ShowThumbnailsInTaskBar { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        void Attach()
        {
            if (container != null && view != null) view.AttachTo(container);
        }
    }
}

namespace DevExpress.XtraBars.Docking2010.Views
{
    public delegate void DocumentEventHandler(object sender, DocumentEventArgs e);
    public delegate void QueryControlEventHandler(object sender, QueryControlEventArgs e);

    public class DocumentEventArgs : EventArgs
    {
        public DocumentEventArgs(BaseDocument document) { Document = document; }
        public BaseDocument Document { get; private set; }
    }

    // Asks for the control of a document that has none.
    public class QueryControlEventArgs : DocumentEventArgs
    {
        public QueryControlEventArgs(BaseDocument document) : base(document) { }
        public Control Control { get; set; }
    }

    public class BaseView : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        internal virtual void AttachTo(Control container) { }
    }

    public class BaseDocument : Component, ISupportInitialize
    {
        string caption;

        public object Tag { get; set; }
        public Control Control { get; internal set; }
        public string Caption { get { return caption; } set { caption = value; OnChanged(); } }

        public void BeginInit() { }
        public void EndInit() { }
        internal virtual void OnChanged() { }
    }
}

namespace DevExpress.XtraBars.Docking2010.Views.Widget
{
    public class ColumnDefinition : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class RowDefinition : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class StackGroup : Component, ISupportInitialize
    {
        public StackGroup(IContainer container) { if (container != null) container.Add(this); }

        public DocumentCollection Items { get; } = new DocumentCollection();

        public void BeginInit() { }
        public void EndInit() { }
    }

    // The documents of a stack group, top to bottom.
    public class DocumentCollection : IEnumerable<Document>
    {
        readonly List<Document> items = new List<Document>();
        internal event EventHandler Moved;

        public int Count { get { return items.Count; } }
        public Document this[int index] { get { return items[index]; } }

        public void Move(int index, Document document)
        {
            items.Remove(document);
            items.Insert(index, document);
            Moved?.Invoke(this, EventArgs.Empty);
        }

        internal void Add(Document document) { items.Add(document); }
        internal void Remove(Document document) { items.Remove(document); }
        public IEnumerator<Document> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
    }

    // A document of the widget view: its control under a caption bar with a close button.
    public class Document : BaseDocument
    {
        const int CaptionHeight = 24;
        internal readonly Panel Frame = new Panel { BorderStyle = BorderStyle.FixedSingle, Margin = new Padding(3) };
        readonly Panel captionBar = new Panel { Dock = DockStyle.Top, Height = CaptionHeight };
        readonly WidgetView view;

        internal Document(WidgetView view, Control control)
        {
            this.view = view;
            Control = control;
            var close = new Button { Text = "×", Dock = DockStyle.Right, Width = CaptionHeight, FlatStyle = FlatStyle.Flat };
            close.FlatAppearance.BorderSize = 0;
            close.Click += (s, e) => captionBar.BeginInvoke((Action)(() => view.Close(this)));
            captionBar.Controls.Add(close);
            captionBar.Paint += PaintCaption;
            captionBar.Click += (s, e) => view.ActivateDocument(Control);
            AppearanceCaption.Changed += (s, e) => captionBar.Invalidate();
            control.Dock = DockStyle.Fill;
            Frame.Height = control.Height + CaptionHeight + 2;
            Frame.Controls.Add(control);
            Frame.Controls.Add(captionBar);
        }

        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public int Height { get { return Frame.Height; } set { Frame.Height = value; } }

        internal override void OnChanged() { captionBar.Invalidate(); }
        internal void InvalidateCaption() { captionBar.Invalidate(); }

        void PaintCaption(object sender, PaintEventArgs e)
        {
            var active = view.AppearanceActiveDocumentCaption;
            Color back = view.ActiveDocument == this && active.Options.UseBackColor ? active.BackColor
                : AppearanceCaption.Options.UseBackColor ? AppearanceCaption.BackColor : SystemColors.ControlLight;
            using (var brush = new SolidBrush(back)) e.Graphics.FillRectangle(brush, captionBar.ClientRectangle);
            var bounds = new Rectangle(6, 0, captionBar.Width - CaptionHeight - 8, CaptionHeight);
            TextRenderer.DrawText(e.Graphics, Caption, captionBar.Font, bounds, Color.Black,
                TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
        }
    }

    public class WidgetView : BaseView
    {
        readonly FlowLayoutPanel host = new FlowLayoutPanel
        {
            Dock = DockStyle.Fill, FlowDirection = FlowDirection.TopDown, WrapContents = false, AutoScroll = true
        };
        readonly List<Document> documents = new List<Document>();

        public WidgetView(IContainer container)
        {
            if (container != null) container.Add(this);
            host.ClientSizeChanged += (s, e) => FitWidths();
        }

        public List<ColumnDefinition> Columns { get; } = new List<ColumnDefinition>();
        public List<StackGroup> StackGroups { get; } = new List<StackGroup>();
        public AppearanceObject AppearanceActiveDocumentCaption { get; } = new AppearanceObject();
        public BaseDocument ActiveDocument { get; private set; }
        public BaseDocument[] Documents { get { return documents.ToArray(); } }

        public event DocumentEventHandler DocumentClosed;
#pragma warning disable 67 // raised only for a document without a control, and every document here gets one when added
        public event QueryControlEventHandler QueryControl;
#pragma warning restore 67

        internal override void AttachTo(Control container)
        {
            container.Controls.Add(host);
        }

        // Shows the control as a new document at the bottom of the first stack group.
        public BaseDocument AddDocument(Control control)
        {
            if (StackGroups.Count == 0) StackGroups.Add(new StackGroup(null));
            var group = StackGroups[0];
            group.Items.Moved -= ItemsMoved;
            group.Items.Moved += ItemsMoved;
            var document = new Document(this, control);
            documents.Add(document);
            group.Items.Add(document);
            host.Controls.Add(document.Frame);
            FitWidths();
            return document;
        }

        // Takes the control's document away and disposes its panel with the control.
        public void RemoveDocument(Control control)
        {
            var document = Find(control);
            if (document == null) return;
            documents.Remove(document);
            foreach (var group in StackGroups) group.Items.Remove(document);
            if (ActiveDocument == document) ActiveDocument = null;
            host.Controls.Remove(document.Frame);
            document.Frame.Dispose();
        }

        public void ActivateDocument(Control control)
        {
            var document = Find(control);
            if (document == null) return;
            ActiveDocument = document;
            foreach (var d in documents) d.InvalidateCaption();
        }

        public void ScrollToActiveDocument(BaseDocument document)
        {
            var d = document as Document;
            if (d != null) host.ScrollControlIntoView(d.Frame);
        }

        // The user closed the document with its caption's close button.
        internal void Close(Document document)
        {
            RemoveDocument(document.Control);
            DocumentClosed?.Invoke(this, new DocumentEventArgs(document));
        }

        Document Find(Control control)
        {
            return documents.Find(d => d.Control == control);
        }

        void ItemsMoved(object sender, EventArgs e)
        {
            var items = (DocumentCollection)sender;
            for (int i = 0; i < items.Count; i++) host.Controls.SetChildIndex(items[i].Frame, i);
        }

        void FitWidths()
        {
            int width = host.ClientSize.Width - 8;
            if (width < 100) return;
            foreach (var d in documents) d.Frame.Width = width;
        }
    }
}

namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
{
    public class TabbedView : BaseView
    {
        public TabbedView(IContainer container) { if (container != null) container.Add(this); }
    }

    public class DocumentGroup : Component, ISupportInitialize
    {
        public DocumentGroup(IContainer container) { if (container != null) container.Add(this); }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class DocumentProperties
    {
        public DefaultBoolean AllowClose { get; set; }
        public DefaultBoolean AllowFloat { get; set; }
        public DefaultBoolean AllowFloatOnDoubleClick { get; set; }
    }

    public class Document : BaseDocument
    {
        public Document(IContainer container) { if (container != null) container.Add(this); }
        public string ControlName { get; set; }
        public Point? FloatLocation { get; set; }
        public Size? FloatSize { get; set; }
        public DocumentProperties Properties { get; } = new DocumentProperties();
    }
}

namespace DevExpress.XtraBars.Docking
{
    public class DockManager : Component, ISupportInitialize
    {
        public DockManager(IContainer container) { if (container != null) container.Add(this); }
        public ContainerControl Form { get; set; }
        public List<string> TopZIndexControls { get; } = new List<string>();
        public void BeginInit() { }
        public void EndInit() { }
    }
}
