/*
 * A markup extension that lets XAML use an XRModelToStatusInfoConverter inline. Each evaluation
 * returns a new converter instance rather than a shared one.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Printing.Parameters.Native;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.Xpf.Utils;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Localization.Editors;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public class XRModelToStatusInfoConverterExtension : MarkupExtension {

		public override object ProvideValue(IServiceProvider serviceProvider) {
			return new XRModelToStatusInfoConverter();
		}

	}

}
