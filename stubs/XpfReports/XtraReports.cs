// Stand-in for the DevExpress XtraReports report model (DevExpress.XtraReports.UI, DevExpress.XtraPrinting):
// band kinds, controls ordered by tab order, the chart control with its palettes, and the report with its
// printing system. Plain classes, so they run without WPF.
using System.Collections.Generic;
using System.ComponentModel.Design;
using System.Drawing;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI {
    public enum BandKind { TopMargin, Detail, BottomMargin }

    public class XRControl {
        public int TabIndex { get; set; }
        public int CompareTabOrder(XRControl control) {
            return TabIndex.CompareTo(control.TabIndex);
        }
    }

    // A chart shows its series in the colours of the palette named by PaletteName, one of its repository.
    public class XRChart : XRControl {
        public string PaletteName { get; set; }
        public Dictionary<string, Color[]> PaletteRepository { get; } = new Dictionary<string, Color[]>();
    }

    public class XtraReport {
        public PrintingSystemBase PrintingSystem { get; } = new PrintingSystemBase();
    }
}

namespace DevExpress.XtraPrinting {
    // The services a report offers to the components it prints.
    public class PrintingSystemBase : ServiceContainer {
    }
}
