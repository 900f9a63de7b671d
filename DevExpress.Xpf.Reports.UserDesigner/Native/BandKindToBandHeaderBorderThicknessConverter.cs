/*
 * Converts a band kind into a band header's border thickness. BottomMargin gets a uniform border
 * of 1, and every other kind gets 1 on the left, top and right with 0 at the bottom. The class is
 * also a markup extension that returns itself, so XAML can use it inline.
 */
using System;
using System.Windows;
using System.Windows.Data;
using System.Windows.Markup;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public class BandKindToBandHeaderBorderThicknessConverter : MarkupExtension, IValueConverter {
		#region IValueConverter Members

		public object Convert(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			// The unboxing cast throws if the bound value is null or not a BandKind.
			DevExpress.XtraReports.UI.BandKind bandKind = (DevExpress.XtraReports.UI.BandKind)value;
			return (bandKind == DevExpress.XtraReports.UI.BandKind.BottomMargin) ? new Thickness(1) : new Thickness(1, 1, 1, 0);
		}

		public object ConvertBack(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
			throw new NotSupportedException();
		}

		#endregion

		#region MarkupExtension Members

		public override object ProvideValue(IServiceProvider serviceProvider) {
			return this;
		}

		#endregion
	}
}
