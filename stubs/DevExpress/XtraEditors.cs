// Stand-in for the DevExpress.XtraEditors library (editors, buttons, labels, panels, forms), written from the calls
// the DDE Control program (DDE_Control) makes. Each editor is the nearest WinForms control; the value events
// fire on user edits and on programmatic sets, but only when the value really changes.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical, SpringLeft }

    public class XtraForm : Form
    {
        public XtraForm()
        {
            // Only the back colour of Appearance reaches the form. Its font and fore colour are
            // ignored here, though the library applies them.
            Appearance.Changed += (s, e) => { if (Appearance.Options.UseBackColor) BackColor = Appearance.BackColor; };
        }

        /// <summary>
        /// LookAndFeel is never applied in this stub, so a form keeps the standard Windows look
        /// instead of taking a DevExpress skin.
        /// </summary>
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }

    public class LabelControl : Label
    {
        LabelAutoSizeMode autoSizeMode;

        public LabelControl()
        {
            AutoSize = true;
            // The label takes only the appearance's font. Its fore and back colours are ignored
            // here, while the library paints with them.
            Appearance.Changed += (s, e) => { if (Appearance.Font != null) Font = Appearance.Font; };
        }

        public AppearanceObject Appearance { get; } = new AppearanceObject();

        // Horizontal (and Default) grow with the text, Vertical wraps the text in the set width and fits the height.
        public LabelAutoSizeMode AutoSizeMode
        {
            get { return autoSizeMode; }
            set { autoSizeMode = value; AutoSize = value == LabelAutoSizeMode.Default || value == LabelAutoSizeMode.Horizontal; FitHeight(); }
        }

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); FitHeight(); }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); FitHeight(); }
        // Only a new width refits: a height the parent's layout sets is kept, or the two would resize each other forever.
        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); if (Width != fittedWidth) FitHeight(); }

        int fittedWidth = -1;

        void FitHeight()
        {
            if (autoSizeMode != LabelAutoSizeMode.Vertical || Dock != DockStyle.None || Width <= 0) return;
            fittedWidth = Width;
            Height = TextRenderer.MeasureText(Text, Font, new Size(Width, int.MaxValue), TextFormatFlags.WordBreak).Height;
        }
    }

    public class HyperlinkLabelControl : LinkLabel { }

    public class SimpleButton : Button
    {
        static System.Windows.Forms.ToolTip toolTips;
        string toolTip;

        /// <summary>
        /// ButtonStyle and LookAndFeel are stored but ignored, so the button always keeps the
        /// standard WinForms border and look.
        /// </summary>
        public BorderStyles ButtonStyle { get; set; }
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();

        public string ToolTip
        {
            get { return toolTip; }
            set { toolTip = value; (toolTips ?? (toolTips = new System.Windows.Forms.ToolTip())).SetToolTip(this, value); }
        }
    }

    public class PanelControl : Panel, ISupportInitialize
    {
        BorderStyles borderStyle;

        public PanelControl() { base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle; }

        public new BorderStyles BorderStyle
        {
            get { return borderStyle; }
            set { borderStyle = value; base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class PictureEdit : PictureBox
    {
        public PictureEdit()
        {
            // Squeeze is shown as Zoom in this stub, so small images are enlarged. The library's
            // Squeeze keeps an image that fits at its own size and only shrinks larger ones.
            Properties.Changed += (s, e) => SizeMode = Properties.SizeMode == PictureSizeMode.Clip ? PictureBoxSizeMode.Normal
                : Properties.SizeMode == PictureSizeMode.Stretch ? PictureBoxSizeMode.StretchImage : PictureBoxSizeMode.Zoom;
        }

        public RepositoryItemPictureEdit Properties { get; } = new RepositoryItemPictureEdit();
    }

    public class TextEdit : TextBox
    {
        string shownText = "";

        public TextEdit()
        {
            Properties.Changed += (s, e) =>
            {
                if (Properties.Appearance.Options.UseFont && Properties.Appearance.Font != null) Font = Properties.Appearance.Font;
                if (Properties.Appearance.Options.UseForeColor) ForeColor = Properties.Appearance.ForeColor;
            };
        }

        public RepositoryItemTextEdit Properties { get; } = new RepositoryItemTextEdit();
        public event EventHandler EditValueChanged;

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (Text == shownText) return;
            shownText = Text;
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }

    // A number box: Value is a Decimal; typed text becomes the value on Enter or when the box is left.
    public class CalcEdit : TextBox
    {
        decimal value;

        /// <summary>
        /// Unlike the library's CalcEdit, this one has no drop-down calculator, so the value can
        /// only be typed.
        /// </summary>
        public CalcEdit()
        {
            TextAlign = HorizontalAlignment.Right;
            Text = Format(value);
        }

        public RepositoryItemCalcEdit Properties { get; } = new RepositoryItemCalcEdit();
        /// <summary>
        /// StyleController here, like the other StyleController properties in this stub, is stored
        /// and never applied. In the library, it gives the editor the controller's appearance
        /// settings.
        /// </summary>
        public object StyleController { get; set; }
        public event EventHandler EditValueChanged;

        public decimal Value
        {
            get { return value; }
            set
            {
                bool changed = value != this.value;
                this.value = value;
                Text = Format(value);
                if (changed) EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public object EditValue
        {
            get { return value; }
            set { Value = value == null ? 0m : Convert.ToDecimal(value, CultureInfo.CurrentCulture); }
        }

        // Transparent means the normal editor background (a TextBox itself cannot be transparent).
        public new Color BackColor
        {
            get { return base.BackColor; }
            set { if (value.A < 255) base.ResetBackColor(); else base.BackColor = value; }
        }

        static string Format(decimal v) { return v.ToString("0.############################", CultureInfo.CurrentCulture); }

        void Commit()
        {
            decimal typed;
            if (decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, out typed)) Value = typed;
            else Text = Format(value);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter) { Commit(); e.Handled = e.SuppressKeyPress = true; }
            else if (e.KeyCode == Keys.Escape) { Text = Format(value); e.Handled = e.SuppressKeyPress = true; }
            base.OnKeyDown(e);
        }

        protected override void OnLeave(EventArgs e) { Commit(); base.OnLeave(e); }
    }

    public class ComboBoxEdit : ComboBox
    {
        public ComboBoxEdit()
        {
            Properties = new RepositoryItemComboBox(this);
            Properties.Changed += (s, e) =>
                DropDownStyle = Properties.TextEditStyle == TextEditStyles.DisableTextEditor ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
        }

        public RepositoryItemComboBox Properties { get; }
        public object StyleController { get; set; }
    }

    public class ToggleSwitch : CheckBox
    {
        public ToggleSwitch()
        {
            Properties.Changed += (s, e) => ShowState();
            ShowState();
        }

        public RepositoryItemToggleSwitch Properties { get; } = new RepositoryItemToggleSwitch();
        public event EventHandler Toggled;

        public bool IsOn { get { return Checked; } set { Checked = value; } }

        void ShowState() { Text = Checked ? Properties.OnText : Properties.OffText; }

        protected override void OnCheckedChanged(EventArgs e)
        {
            base.OnCheckedChanged(e);
            ShowState();
            Toggled?.Invoke(this, EventArgs.Empty);
        }
    }

    // One radio button per Properties item, in a row when the box is lower than a column of them.
    public class RadioGroup : Panel
    {
        int selectedIndex = -1;
        object editValue;

        public RadioGroup()
        {
            base.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            Properties.Changed += (s, e) => Rebuild();
        }

        public RepositoryItemRadioGroup Properties { get; } = new RepositoryItemRadioGroup();
        public event EventHandler SelectedIndexChanged;

        public int SelectedIndex
        {
            get { return selectedIndex; }
            set
            {
                if (value < -1 || value >= Properties.Items.Count) value = -1;
                if (value == selectedIndex) return;
                selectedIndex = value;
                if (value >= 0) editValue = Properties.Items[value].Value;
                for (int i = 0; i < Controls.Count; i++) ((RadioButton)Controls[i]).Checked = i == value;
                SelectedIndexChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public object EditValue
        {
            get { return editValue; }
            set { editValue = value; SelectedIndex = IndexOf(value); }
        }

        int IndexOf(object value)
        {
            for (int i = 0; i < Properties.Items.Count; i++)
                if (Equals(Properties.Items[i].Value, value)) return i;
            return -1;
        }

        void Rebuild()
        {
            base.BorderStyle = Properties.BorderStyle == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle;
            if (Controls.Count == Properties.Items.Count) return;
            Controls.Clear();
            foreach (var item in Properties.Items)
            {
                var button = new RadioButton { Text = item.Description, AutoCheck = true };
                button.CheckedChanged += (s, e) => { if (button.Checked) SelectedIndex = Controls.IndexOf(button); };
                Controls.Add(button);
            }
            PerformLayout();
            if (selectedIndex >= Properties.Items.Count) selectedIndex = -1;
            if (selectedIndex >= 0) ((RadioButton)Controls[selectedIndex]).Checked = true;
            else if (editValue != null) SelectedIndex = IndexOf(editValue);
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            int n = Controls.Count;
            if (n == 0) return;
            var area = DisplayRectangle;
            bool row = area.Height < n * 20;
            for (int i = 0; i < n; i++)
                Controls[i].Bounds = row
                    ? new Rectangle(area.X + i * area.Width / n, area.Y, area.Width / n, area.Height)
                    : new Rectangle(area.X, area.Y + i * area.Height / n, area.Width, area.Height / n);
        }
    }

    // A track bar whose Value clamps into [Minimum, Maximum]; the range comes from Properties. Values set while the
    // Properties are being initialised wait until their range is known.
    public class TrackBarControl : TrackBar
    {
        int? pendingValue;

        public TrackBarControl()
        {
            AutoSize = false;
            Properties.Changed += (s, e) => ApplyProperties();
            ValueChanged += (s, e) => EditValueChanged?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// LabelAppearance in these Properties is never read, so setting it changes nothing on
        /// screen, whereas in the library it styles the track bar's labels.
        /// </summary>
        public RepositoryItemTrackBar Properties { get; } = new RepositoryItemTrackBar();
        public object StyleController { get; set; }
        public event EventHandler EditValueChanged;

        public new int Value
        {
            get { return pendingValue ?? base.Value; }
            set
            {
                if (Properties.IsLoading) pendingValue = value;
                else base.Value = Math.Max(Minimum, Math.Min(Maximum, value));
            }
        }

        public object EditValue
        {
            get { return Value; }
            set { if (value != null) Value = Convert.ToInt32(value); }
        }

        void ApplyProperties()
        {
            if (Properties.IsLoading) return;
            SetRange(Properties.Minimum, Properties.Maximum);
            TickFrequency = Math.Max(1, (Maximum - Minimum) / 20);
            TickStyle = Properties.TickStyle;
            if (pendingValue.HasValue) { int v = pendingValue.Value; pendingValue = null; Value = v; }
        }
    }

    public class ZoomTrackBarControl : TrackBarControl { }

    // A track bar with two thumbs selecting a range; the nearer thumb follows the mouse.
    public class RangeTrackBarControl : Control, ISupportInitialize
    {
        TrackBarRange value;
        bool dragMax;

        public RangeTrackBarControl()
        {
            DoubleBuffered = true;
            Properties.Changed += (s, e) => { if (!Properties.IsLoading) Value = value; Invalidate(); };
        }

        public RepositoryItemTrackBar Properties { get; } = new RepositoryItemTrackBar();
        public object StyleController { get; set; }
        public event EventHandler EditValueChanged;

        public TrackBarRange Value
        {
            get { return value; }
            set
            {
                if (!Properties.IsLoading)
                    value = new TrackBarRange(Clamp(value.Minimum), Math.Max(Clamp(value.Minimum), Clamp(value.Maximum)));
                if (value.Equals(this.value)) return;
                this.value = value;
                Invalidate();
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public object EditValue
        {
            get { return value; }
            set { if (value is TrackBarRange) Value = (TrackBarRange)value; }
        }

        public void BeginInit() { }
        public void EndInit() { }

        int Clamp(int v) { return Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, v)); }

        Rectangle Track { get { return new Rectangle(8, Height / 2 - 2, Math.Max(1, Width - 16), 4); } }

        int ToX(int v)
        {
            int span = Math.Max(1, Properties.Maximum - Properties.Minimum);
            return Track.X + (int)((long)(Clamp(v) - Properties.Minimum) * Track.Width / span);
        }

        int FromX(int x)
        {
            int span = Properties.Maximum - Properties.Minimum;
            return Clamp(Properties.Minimum + (int)Math.Round((double)(x - Track.X) * span / Track.Width));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var track = Track;
            g.FillRectangle(SystemBrushes.ControlDark, track);
            int x0 = ToX(value.Minimum), x1 = ToX(value.Maximum);
            g.FillRectangle(SystemBrushes.Highlight, x0, track.Y, x1 - x0, track.Height);
            // Ticks here are always eleven evenly spaced marks, whatever the range. The library
            // spaces them by the track bar's tick frequency instead.
            if (Properties.TickStyle != TickStyle.None)
                for (int i = 0; i <= 10; i++)
                {
                    int x = track.X + i * track.Width / 10;
                    g.DrawLine(SystemPens.ControlDarkDark, x, track.Bottom + 6, x, track.Bottom + 10);
                }
            foreach (int x in new[] { x0, x1 })
            {
                var thumb = new Rectangle(x - 4, track.Y - 8, 8, 20);
                g.FillRectangle(Enabled ? SystemBrushes.ControlLightLight : SystemBrushes.Control, thumb);
                g.DrawRectangle(SystemPens.ControlDarkDark, thumb);
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            dragMax = Math.Abs(e.X - ToX(value.Maximum)) < Math.Abs(e.X - ToX(value.Minimum)) || (e.X > ToX(value.Maximum));
            MoveThumb(e.X);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (e.Button == MouseButtons.Left) MoveThumb(e.X);
        }

        void MoveThumb(int x)
        {
            int v = FromX(x);
            Value = dragMax ? new TrackBarRange(value.Minimum, Math.Max(v, value.Minimum)) : new TrackBarRange(Math.Min(v, value.Maximum), value.Maximum);
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); Invalidate(); }
    }
}
