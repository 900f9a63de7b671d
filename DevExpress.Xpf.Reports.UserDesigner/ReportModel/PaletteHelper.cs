using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using DevExpress.XtraReports.UI;

namespace DevExpress.Xpf.Reports.UserDesigner.ReportModel {
    public class PaletteViewModel {
        public PaletteViewModel(string name, Color[] colors, bool isSelected) {
            Name = name;
            Colors = colors;
            IsSelected = isSelected;
        }
        public string Name { get; private set; }
        public Color[] Colors { get; private set; }
        public bool IsSelected { get; private set; }
    }
    public static class PaletteHelper {
        /// <summary>
        /// One view model per palette of the chart's repository; the chart's current palette is the selected one.
        /// </summary>
        public static List<PaletteViewModel> GetPaletteViewModels(XRChart chart) {
            return chart.PaletteRepository.Select(x => new PaletteViewModel(x.Key, x.Value, x.Key == chart.PaletteName)).ToList();
        }
    }
}
