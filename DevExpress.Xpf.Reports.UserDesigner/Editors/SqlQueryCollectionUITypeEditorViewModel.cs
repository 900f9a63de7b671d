using System;
using DevExpress.DataAccess.Wizard.Model;
using DevExpress.Xpf.Reports.UserDesigner.Native.Services;

namespace DevExpress.Xpf.Reports.UserDesigner.Editors {
    /// <summary>
    /// What the query wizard dialog edits: it starts on the given page with the given data source model and
    /// leaves its result in DataSourceModel (null when it produced none).
    /// </summary>
    public class SqlQueryCollectionUITypeEditorViewModel {
        public static SqlQueryCollectionUITypeEditorViewModel Create(IParameterService parameterService, IDataSourceModel dataSourceModel, Type startPage) {
            return new SqlQueryCollectionUITypeEditorViewModel { ParameterService = parameterService, DataSourceModel = dataSourceModel, StartPage = startPage };
        }
        public IParameterService ParameterService { get; private set; }
        public Type StartPage { get; private set; }
        public IDataSourceModel DataSourceModel { get; set; }
    }
}
