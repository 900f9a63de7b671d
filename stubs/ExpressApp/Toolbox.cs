// Stand-in for the designer toolbox attributes of DevExpress.Utils (ToolboxTabNameAttribute,
// DXToolboxItemAttribute), written from the validation module's (DevExpress.ExpressApp.Validation.Web) use.
using System;

namespace DevExpress.Utils {
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ToolboxTabNameAttribute : Attribute {
        public ToolboxTabNameAttribute(string tabName) {
            TabName = tabName;
        }
        public string TabName { get; private set; }
    }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class DXToolboxItemAttribute : Attribute {
        public DXToolboxItemAttribute(bool show) {
            Show = show;
        }
        public bool Show { get; private set; }
    }
}
