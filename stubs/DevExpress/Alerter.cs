// Stand-in for the DevExpress.XtraBars.Alerter library (pop-up notices), written from the calls the DDE Control
// program (DDE_Control) makes. A notice is a small window at the bottom right of the screen that closes by
// itself after a few seconds or when clicked; notices shown together stack upwards.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Alerter
{
    public enum AlertFormShowingEffect { SlideHorizontal }

    public class AlertControl : Component
    {
        readonly List<Form> open = new List<Form>();

        public AlertControl(IContainer container) { if (container != null) container.Add(this); }

        public AlertFormShowingEffect FormShowingEffect { get; set; }

        public void Show(Form owner, string caption, string text)
        {
            var f = new Form
            {
                Text = caption, FormBorderStyle = FormBorderStyle.FixedToolWindow, ShowInTaskbar = false, TopMost = true,
                StartPosition = FormStartPosition.Manual, Size = new Size(340, 110), BackColor = Color.White
            };
            var label = new Label { Text = text, Dock = DockStyle.Fill, Padding = new Padding(8), TextAlign = ContentAlignment.MiddleLeft };
            var timer = new Timer { Interval = 5000 };
            f.Controls.Add(label);
            label.Click += (s, e) => f.Close();
            timer.Tick += (s, e) => f.Close();
            f.FormClosed += (s, e) => { timer.Dispose(); open.Remove(f); };
            Rectangle area = owner != null ? Screen.FromControl(owner).WorkingArea : Screen.PrimaryScreen.WorkingArea;
            f.Location = new Point(area.Right - f.Width - 8, area.Bottom - (f.Height + 8) * (open.Count + 1));
            open.Add(f);
            if (owner != null && owner.Visible) f.Show(owner); else f.Show();
            timer.Start();
        }
    }
}
