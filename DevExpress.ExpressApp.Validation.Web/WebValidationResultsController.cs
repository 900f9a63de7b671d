/*
 * Keeps a validation-results detail view in step with its HighlightErrors value. In a popup, the
 * popup's refresh-parent-on-close flag mirrors HighlightErrors, both on activation and on each
 * later change. The HighlightErrors editor gets an immediate-post script once its control loads in
 * edit mode. OnActivated attaches the handlers, each editor handler detaches itself after its
 * first call, and OnDeactivated detaches what remains.
 */
using System;
using System.Linq;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.ExpressApp.Validation.AllContextsView;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Editors;
using DevExpress.ExpressApp.Web.SystemModule;
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Validation.Web {
	public class WebValidationResultsController : ObjectViewController<DetailView, ValidationResults> {
		private WebPropertyEditor editor;
		private void Editor_Load(object sender, EventArgs e) {
			Control control = (Control)sender;
			// Detaching here means the script is set on the first Load only.
			control.Load -= Editor_Load;
			if(editor.ViewEditMode == DevExpress.ExpressApp.Editors.ViewEditMode.Edit) {
				((ISupportImmediatePostData)editor).SetImmediatePostDataScript(WebPropertyEditorImmediatePostDataController.GetImmediatePostDataScript());
			}
		}
		private void editor_ControlCreated(object sender, EventArgs e) {
			WebPropertyEditor editor = (WebPropertyEditor)sender;
			// Detaching first means Load is hooked once, even if ControlCreated fires again.
			editor.ControlCreated -= editor_ControlCreated;
			editor.Editor.Load += Editor_Load;
		}
		private void obj_PropertyChanged(object sender, PropertyChangedEventArgs e) {
			if(e.PropertyName == "HighlightErrors" && Frame is PopupWindow) {
				((PopupWindow)Frame).RefreshParentWindowOnCloseButtonClick = ViewCurrentObject.HighlightErrors;
			}
		}
		protected override void OnActivated() {
			base.OnActivated();
			if(Frame is PopupWindow) {
				((PopupWindow)Frame).RefreshParentWindowOnCloseButtonClick = ViewCurrentObject.HighlightErrors;
				ViewCurrentObject.PropertyChanged += obj_PropertyChanged;
			}
			// Stays null when no editor has this Id, and then no script is set.
			editor = ((CompositeView)View).GetItems<WebPropertyEditor>().Where(x => x.Id == "HighlightErrors").FirstOrDefault();
			if(editor != null) {
				editor.ControlCreated += editor_ControlCreated;
			}
		}
		protected override void OnDeactivated() {
			ViewCurrentObject.PropertyChanged -= obj_PropertyChanged;
			if(editor != null) {
				editor.ControlCreated -= editor_ControlCreated;
			}
			base.OnDeactivated();
		}
	}
}
