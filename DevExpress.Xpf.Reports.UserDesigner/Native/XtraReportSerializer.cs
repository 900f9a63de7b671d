using DevExpress.DataAccess.Sql;
using DevExpress.XtraPrinting;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
    public static class XtraReportSerializer {
        /// <summary>
        /// Gives the data source the report's service of that type, if the report has one.
        /// </summary>
        public static void OptionalReplaceService<TService>(SqlDataSource dataSource, PrintingSystemBase printingSystem) {
            var service = printingSystem.GetService(typeof(TService));
            if(service == null)
                return;
            dataSource.Services.RemoveService(typeof(TService));
            dataSource.Services.AddService(typeof(TService), service);
        }
    }
}
