// Stand-in for the web controls of DevExpress.Web (the common ASPxWebControl base with its client-side event
// handlers, ASPxEdit with ValidationSettings and ErrorDisplayMode, ASPxGridView with SettingsEditing and DataColumns,
// GridViewDataColumn), written from the calls the validation module (DevExpress.ExpressApp.Validation.Web) makes.
// They are plain System.Web controls; the client scripts assigned to them are kept per event.
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web {
    public class ASPxWebControl : WebControl {
        private readonly Dictionary<string, OrderedDictionary> clientSideEvents = new Dictionary<string, OrderedDictionary>();
        internal OrderedDictionary GetClientHandlers(string eventName) {
            OrderedDictionary handlers;
            if(!clientSideEvents.TryGetValue(eventName, out handlers)) {
                handlers = new OrderedDictionary();
                clientSideEvents[eventName] = handlers;
            }
            return handlers;
        }
        // The script the client runs for the event: the one handler, or a function calling each in turn.
        public string GetClientSideEventHandler(string eventName) {
            OrderedDictionary handlers;
            if(!clientSideEvents.TryGetValue(eventName, out handlers) || handlers.Count == 0) {
                return null;
            }
            if(handlers.Count == 1) {
                return (string)handlers[0];
            }
            StringBuilder script = new StringBuilder("function(s, e) {");
            foreach(string handler in handlers.Values) {
                script.Append(" (").Append(handler).Append(")(s, e);");
            }
            return script.Append(" }").ToString();
        }
    }

    public enum ErrorDisplayMode { None, ImageWithTooltip }

    public class ValidationSettings {
        public ErrorDisplayMode ErrorDisplayMode { get; set; }
    }

    public class ASPxEdit : ASPxWebControl {
        private readonly ValidationSettings validationSettings = new ValidationSettings();
        public ValidationSettings ValidationSettings {
            get { return validationSettings; }
        }
    }

    public class GridViewDataColumn {
        public GridViewDataColumn(string fieldName) {
            FieldName = fieldName;
        }
        public string FieldName { get; private set; }
        public ITemplate EditItemTemplate { get; set; }
    }

    public enum GridViewEditingMode { Inline, Batch }

    public class GridViewBatchEditSettings {
        public bool AllowValidationOnEndEdit { get; set; }
    }

    public class ASPxGridViewEditingSettings {
        private readonly GridViewBatchEditSettings batchEditSettings = new GridViewBatchEditSettings();
        public GridViewEditingMode Mode { get; set; }
        public GridViewBatchEditSettings BatchEditSettings {
            get { return batchEditSettings; }
        }
    }

    public class ASPxGridView : ASPxWebControl {
        private readonly ASPxGridViewEditingSettings settingsEditing = new ASPxGridViewEditingSettings();
        private readonly List<GridViewDataColumn> dataColumns = new List<GridViewDataColumn>();
        public ASPxGridViewEditingSettings SettingsEditing {
            get { return settingsEditing; }
        }
        public IList<GridViewDataColumn> DataColumns {
            get { return dataColumns; }
        }
    }
}
