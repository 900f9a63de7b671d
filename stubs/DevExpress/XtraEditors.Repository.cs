// Stand-in for the DevExpress.XtraEditors.Repository library (editor settings objects: the editors' Properties and
// the ribbon's repository items), written from the calls the DDE Control program (DDE_Control) makes.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public enum ScrollThumbStyle { Rectangle, ArrowDownRight }

    public struct TrackBarRange : IEquatable<TrackBarRange>
    {
        public TrackBarRange(int minimum, int maximum) { Minimum = minimum; Maximum = maximum; }
        public int Minimum { get; set; }
        public int Maximum { get; set; }
        public bool Equals(TrackBarRange other) { return Minimum == other.Minimum && Maximum == other.Maximum; }
        public override bool Equals(object obj) { return obj is TrackBarRange && Equals((TrackBarRange)obj); }
        public override int GetHashCode() { return Minimum * 397 ^ Maximum; }
        public override string ToString() { return Minimum + " - " + Maximum; }
    }

    // Settings of an editor. The owning editor listens to Changed and applies them; between BeginInit and EndInit
    // the owner holds back values that the settings not yet made would reject.
    public class RepositoryItem : Component, ISupportInitialize
    {
        public event EventHandler Changed;
        public string Name { get; set; }
        /// <summary>
        /// AutoHeight is only stored and no editor here reads it, whereas in the library it makes
        /// the editor's height follow its font.
        /// </summary>
        public bool AutoHeight { get; set; } = true;
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool IsLoading { get; private set; }

        public RepositoryItem() { Appearance.Changed += (s, e) => OnChanged(); }

        public void BeginInit() { IsLoading = true; }
        public void EndInit() { IsLoading = false; OnChanged(); }
        protected void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
    }

    public class RepositoryItemTextEdit : RepositoryItem
    {
        /// <summary>
        /// EditFormat and ValidateOnEnterKey are kept, but nothing in this stub reads them. In the
        /// library, they format the value while it is edited and validate it when Enter is pressed.
        /// </summary>
        public FormatInfo EditFormat { get; } = new FormatInfo();
        public bool ValidateOnEnterKey { get; set; }
    }

    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        TextEditStyles textEditStyle;
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public TextEditStyles TextEditStyle { get { return textEditStyle; } set { textEditStyle = value; OnChanged(); } }
    }

    public class RepositoryItemCalcEdit : RepositoryItemButtonEdit { }

    public class RepositoryItemSpinEdit : RepositoryItemButtonEdit { }

    public class RepositoryItemComboBox : RepositoryItemButtonEdit
    {
        public RepositoryItemComboBox(ComboBox owner) { Items = owner.Items; }
        public ComboBox.ObjectCollection Items { get; }
    }

    public class RepositoryItemRadioGroup : RepositoryItem
    {
        BorderStyles borderStyle;
        public RepositoryItemRadioGroup() { Items.Changed += (s, e) => OnChanged(); }
        public RadioGroupItemCollection Items { get; } = new RadioGroupItemCollection();
        public BorderStyles BorderStyle { get { return borderStyle; } set { borderStyle = value; OnChanged(); } }
    }

    public class RepositoryItemToggleSwitch : RepositoryItem
    {
        string onText = "On", offText = "Off";
        public string OnText { get { return onText; } set { onText = value; OnChanged(); } }
        public string OffText { get { return offText; } set { offText = value; OnChanged(); } }
    }

    public class RepositoryItemTrackBar : RepositoryItem
    {
        int minimum, maximum = 10;
        TickStyle tickStyle = TickStyle.BottomRight;
        public int Minimum { get { return minimum; } set { minimum = value; OnChanged(); } }
        public int Maximum { get { return maximum; } set { maximum = value; OnChanged(); } }
        public TickStyle TickStyle { get { return tickStyle; } set { tickStyle = value; OnChanged(); } }
        public AppearanceObject LabelAppearance { get; } = new AppearanceObject();
        /// <summary>
        /// ScrollThumbStyle is stored only. The track bars in this stub draw their own thumbs and
        /// ignore it.
        /// </summary>
        public ScrollThumbStyle ScrollThumbStyle { get; set; }
    }

    public class RepositoryItemPictureEdit : RepositoryItem
    {
        PictureSizeMode sizeMode;
        public PictureSizeMode SizeMode { get { return sizeMode; } set { sizeMode = value; OnChanged(); } }
    }
}
