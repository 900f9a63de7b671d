// Stand-in for the web editors and page helpers of the application framework (DevExpress.ExpressApp.Web.Editors
// WebPropertyEditor and ISupportImmediatePostData; .Web.Editors.ASPx ASPxPropertyEditor, EditModeDataItemTemplate and
// ASPxGridListEditor; .Web.SystemModule WebPropertyEditorImmediatePostDataController; .Web.Templates BaseXafPage;
// .Web.Utils ClientSideEventsHelper), written from the calls the validation module
// (DevExpress.ExpressApp.Validation.Web) makes.
using System;
using System.Web.UI;
using DevExpress.ExpressApp.Editors;
using DevExpress.Web;

namespace DevExpress.ExpressApp.Web.Editors {
    public interface ISupportImmediatePostData {
        void SetImmediatePostDataScript(string script);
    }

    // A property editor of a view; its control exists once the host has called CreateControl.
    public abstract class WebPropertyEditor {
        protected WebPropertyEditor(string id) {
            Id = id;
        }
        public string Id { get; private set; }
        public ViewEditMode ViewEditMode { get; set; }
        public Control Editor { get; private set; }
        public event EventHandler<EventArgs> ControlCreated;
        protected abstract Control CreateEditorControl();
        public void CreateControl() {
            Editor = CreateEditorControl();
            if(ControlCreated != null) {
                ControlCreated(this, EventArgs.Empty);
            }
        }
    }
}

namespace DevExpress.ExpressApp.Web.Editors.ASPx {
    public class ASPxPropertyEditor : WebPropertyEditor, ISupportImmediatePostData {
        public ASPxPropertyEditor(string id) : base(id) {
        }
        protected override Control CreateEditorControl() {
            return new ASPxEdit();
        }
        // The script runs when the editor's value changes on the client.
        public void SetImmediatePostDataScript(string script) {
            Utils.ClientSideEventsHelper.AssignClientHandlerSafe((ASPxEdit)Editor, "ValueChanged", script, "ImmediatePostData");
        }
    }

    // The edit cell of a grid column: instantiating it creates the column's property editor control in the cell.
    public class EditModeDataItemTemplate : ITemplate {
        public EditModeDataItemTemplate(WebPropertyEditor propertyEditor) {
            PropertyEditor = propertyEditor;
        }
        public WebPropertyEditor PropertyEditor { get; private set; }
        public void InstantiateIn(Control container) {
            PropertyEditor.CreateControl();
            container.Controls.Add(PropertyEditor.Editor);
        }
    }

    public class ASPxGridListEditor : ListEditor {
        public ASPxGridListEditor(ASPxGridView grid) {
            Grid = grid;
        }
        public ASPxGridView Grid { get; private set; }
    }
}

namespace DevExpress.ExpressApp.Web.SystemModule {
    public static class WebPropertyEditorImmediatePostDataController {
        // Posts the page back to the server.
        public static string GetImmediatePostDataScript() {
            return "function(s, e) { __doPostBack('', ''); }";
        }
    }
}

namespace DevExpress.ExpressApp.Web.Templates {
    public class BaseXafPage : Page {
        public static string CurrentTheme { get; set; }
    }
}

namespace DevExpress.ExpressApp.Web.Utils {
    public static class ClientSideEventsHelper {
        // Adds the handler to the control's client event, replacing an earlier one with the same id.
        public static void AssignClientHandlerSafe(ASPxWebControl control, string eventName, string handler, string handlerId) {
            control.GetClientHandlers(eventName)[handlerId] = handler;
        }
    }
}
