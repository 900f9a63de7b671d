using System.Reflection;
using System.Windows;

namespace DevExpress.Xpf.Reports.UserDesigner.Themes {
    public enum ReportDesignerThemeKeys { DataSourceWizardDialogStyle }

    /// <summary>
    /// Key of a themed resource of the report designer; two keys with the same ResourceKey find the same resource.
    /// </summary>
    public class ReportDesignerThemeKeyExtension : ResourceKey {
        public ReportDesignerThemeKeys ResourceKey { get; set; }
        public override Assembly Assembly { get { return typeof(ReportDesignerThemeKeyExtension).Assembly; } }
        public override bool Equals(object obj) {
            var key = obj as ReportDesignerThemeKeyExtension;
            return key != null && key.ResourceKey == ResourceKey;
        }
        public override int GetHashCode() { return ResourceKey.GetHashCode(); }
    }
}
