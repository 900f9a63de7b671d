// Stand-in for the DevExpress.XtraWaitForm library (the "please wait" form a SplashScreenManager shows), written
// from the calls the DDE Control program (DDE_Control) makes.
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace DevExpress.XtraWaitForm
{
    /// <summary>
    /// Fixed-size form showing a bold caption above a description, whose texts SetCaption and
    /// SetDescription replace.
    /// </summary>
    public class WaitForm : XtraForm
    {
        readonly Label caption = new Label { Dock = DockStyle.Top, Height = 28, Font = new Font(SystemFonts.DefaultFont, FontStyle.Bold), TextAlign = ContentAlignment.BottomCenter, Text = "Please Wait" };
        readonly Label description = new Label { Dock = DockStyle.Fill, TextAlign = ContentAlignment.TopCenter, Text = "Loading ..." };

        public WaitForm()
        {
            FormBorderStyle = FormBorderStyle.FixedSingle;
            ControlBox = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(246, 73);
            Controls.Add(description);
            Controls.Add(caption);
        }

        public virtual void SetCaption(string caption) { this.caption.Text = caption; }
        public virtual void SetDescription(string description) { this.description.Text = description; }
    }
}
