using DevExpress.Xpf.Reports.UserDesigner.ReportModel;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.HelperClasses {
    public static class StatusInfoHelper {
        /// <summary>
        /// The status bar names the kind of the selected component's model; anything else shows nothing.
        /// </summary>
        public static object GetStatusInfo(object model) {
            var component = model as XRComponentModelBase;
            return component == null ? null : component.GetType().Name;
        }
    }
}
