// Stand-in for DevExpress namespaces that the report-designer helpers import but take no type from
// (filtering, diagram, grid, theme and localization utilities, printing parameters, wizard internals).
// One internal type each, so that the imports resolve.
namespace DevExpress.Data.Filtering { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Diagram { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Diagram.DiagramComponents { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Utils { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Utils.Themes { class NamespacePlaceholder { } }
namespace DevExpress.DataAccess.Wizard.Native { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Grid { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Printing.Parameters.Native { class NamespacePlaceholder { } }
namespace DevExpress.Xpf.Localization.Editors { class NamespacePlaceholder { } }
