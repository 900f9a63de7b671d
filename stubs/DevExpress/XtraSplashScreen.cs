// Stand-in for the DevExpress.XtraSplashScreen library (SplashScreenManager), written from the calls the DDE Control
// program (DDE_Control) makes. ShowWaitForm shows the given form type over the parent's form without
// blocking; CloseWaitForm closes it.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraSplashScreen
{
    public class SplashScreenManager : Component
    {
        readonly Control parent;
        readonly Type formType;
        Form waitForm;

        public SplashScreenManager(Control parentControl, Type formType, bool useFadeIn, bool useFadeOut, Type parentType, bool allowGlowEffect)
        {
            parent = parentControl;
            this.formType = formType;
        }

        public int ClosingDelay { get; set; }

        public void ShowWaitForm()
        {
            if (waitForm != null) return;
            waitForm = (Form)Activator.CreateInstance(formType);
            waitForm.StartPosition = FormStartPosition.Manual;
            var owner = parent?.FindForm();
            var area = owner != null ? owner.Bounds : Screen.PrimaryScreen.WorkingArea;
            waitForm.Location = new Point(area.X + (area.Width - waitForm.Width) / 2, area.Y + (area.Height - waitForm.Height) / 2);
            waitForm.TopMost = true;
            waitForm.Show();
            waitForm.Refresh();
        }

        public void CloseWaitForm()
        {
            if (waitForm == null) return;
            waitForm.Close();
            waitForm.Dispose();
            waitForm = null;
        }
    }
}
