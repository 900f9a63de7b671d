namespace DevExpress.Xpf.Reports.UserDesigner.ReportExplorer {
    /// <summary>
    /// An item the report explorer lists, such as a report component's model.
    /// </summary>
    public interface IReportExplorerItem {
    }
}
