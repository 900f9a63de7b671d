using DevExpress.Xpf.Reports.UserDesigner.Native.Services;
using DevExpress.XtraReports.UI;

namespace DevExpress.Xpf.Reports.UserDesigner.ReportModel {
    /// <summary>
    /// The designer's model of the report being edited.
    /// </summary>
    public class XtraReportModel : XRComponentModelBase {
        public XtraReportModel(XtraReport report, IParameterService parameterService) {
            XRObject = report;
            ParameterService = parameterService;
        }
        public XtraReport XRObject { get; private set; }
        public IParameterService ParameterService { get; private set; }
        /// <summary>
        /// Tells the views that list the report's data sources (the field list) to read them again.
        /// </summary>
        public void UpdateDataSources() {
            RaisePropertyChanged("DataSources");
        }
    }
}
