/*
 * Checks a display format string by formatting an empty string with it. If that throws, the value
 * is marked invalid and the exception message is shown. Null or empty input always passes.
 */
using System;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Validation;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public class FormatStringValidationBehavior : Behavior<BaseEdit> {
		protected override void OnAttached() {
			base.OnAttached();
			AssociatedObject.Validate += OnValidate;
		}
		protected override void OnDetaching() {
			AssociatedObject.Validate -= OnValidate;
			base.OnDetaching();
		}

		void OnValidate(object sender, ValidationEventArgs e) {
			var displayFormatString = e.Value as string;
			if(string.IsNullOrEmpty(displayFormatString))
				return;
			try {
				// For example, "{0:N2}" passes because a string argument ignores the format
				// specifier, while "{1}" fails because only one argument is supplied.
				string.Format(displayFormatString, string.Empty);
			}
			catch(Exception ex) {
				e.IsValid = false;
				e.ErrorContent = ex.Message;
			}
		}
	}
}
