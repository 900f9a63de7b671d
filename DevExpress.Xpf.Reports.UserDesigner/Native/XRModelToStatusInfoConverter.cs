/*
 * A one-way converter that passes any bound value, unchecked, to StatusInfoHelper.GetStatusInfo
 * and returns its result. Converting back throws NotSupportedException.
 */
using System;
using System.Windows.Data;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Reports.UserDesigner.Native.HelperClasses;


namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public class XRModelToStatusInfoConverter : IValueConverter {
		public object Convert(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			return StatusInfoHelper.GetStatusInfo(value);
		}

		public object ConvertBack(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			throw new NotSupportedException();
		}
	}
}
