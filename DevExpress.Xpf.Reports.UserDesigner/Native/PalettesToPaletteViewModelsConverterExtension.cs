/*
 * A markup extension that supplies a new PalettesToPaletteViewModelsConverter each time XAML
 * evaluates it.
 */
using System;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using System.Windows.Markup;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	class PalettesToPaletteViewModelsConverterExtension : MarkupExtension {
		public override object ProvideValue(IServiceProvider serviceProvider) {
			return new PalettesToPaletteViewModelsConverter();
		}
	}

}
