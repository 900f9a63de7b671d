/*
 * A one-way converter that turns a bound XRChart into its palette view models through
 * PaletteHelper. Any other value, including null, converts to null. Converting back throws
 * NotSupportedException.
 */
using System;
using System.Windows.Data;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.XtraReports.UI;
using DevExpress.Mvvm.Native;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public class PalettesToPaletteViewModelsConverter : IValueConverter {
		#region IValueConverter Members

		public object Convert(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			return value is XRChart ? PaletteHelper.GetPaletteViewModels((XRChart)value) : null;		
		}

		

		public object ConvertBack(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			throw new NotSupportedException();
		}

		#endregion
	}

}
