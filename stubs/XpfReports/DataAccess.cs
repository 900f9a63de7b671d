// Stand-in for the DevExpress data access library (DevExpress.DataAccess.Sql, .Native, .Native.Sql,
// .Wizard.Services, .Wizard.Model, .Wizard.Presenters): the SQL data source with its connection and queries,
// opening a connection behind a wait form, and the query wizard's model. Plain classes; a connection wraps an
// ADO.NET connection.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel.Design;
using System.Data;
using System.Linq;
using DevExpress.DataAccess.Wizard.Services;

namespace DevExpress.DataAccess.Sql {
    public class SqlDataConnection {
        readonly IDbConnection connection;
        public SqlDataConnection(IDbConnection connection) { this.connection = connection; }
        public bool IsConnected { get { return connection.State == ConnectionState.Open; } }
        public void Open() { connection.Open(); }
    }

    // The tables and views of the connected database.
    public class DBSchema {
    }

    public abstract class SqlQuery {
        public string Name { get; set; }
    }

    public class SqlQueryCollection : Collection<SqlQuery> {
    }

    public class SqlDataSource {
        public SqlDataSource() {
            Queries = new SqlQueryCollection();
            Services = new ServiceContainer();
        }
        public SqlDataConnection Connection { get; set; }
        public string ConnectionName { get; set; }
        public DBSchema DBSchema { get; set; }
        public SqlQueryCollection Queries { get; private set; }
        public ServiceContainer Services { get; private set; }
        // What the source returns: one result per query, by name.
        public string[] ResultSchema { get; private set; }
        public void RebuildResultSchema() {
            ResultSchema = Queries.Select(q => q.Name).ToArray();
        }
    }
}

namespace DevExpress.DataAccess.Native {
    // Supplies the connections a data source opens.
    public interface IConnectionProviderService {
    }
}

namespace DevExpress.DataAccess.Wizard.Services {
    public interface IWaitFormActivator {
        void ShowWaitForm(string description);
        void CloseWaitForm();
    }
    public interface IExceptionHandler {
        void HandleException(Exception exception);
    }
}

namespace DevExpress.DataAccess.Native.Sql {
    using DevExpress.DataAccess.Sql;

    public static class ConnectionHelper {
        // Opens the connection behind the wait form; a failure goes to the handler and gives false.
        public static bool OpenConnection(SqlDataConnection connection, IExceptionHandler exceptionHandler, IWaitFormActivator waitFormActivator, string description) {
            if(connection.IsConnected)
                return true;
            waitFormActivator.ShowWaitForm(description ?? "Connecting to the database");
            try {
                connection.Open();
                return true;
            }
            catch(Exception exception) {
                exceptionHandler.HandleException(exception);
                return false;
            }
            finally {
                waitFormActivator.CloseWaitForm();
            }
        }
    }
}

namespace DevExpress.DataAccess.Wizard.Model {
    using DevExpress.DataAccess.Sql;

    public interface ISqlDataSourceModel {
        string ConnectionName { get; set; }
        SqlDataConnection DataConnection { get; set; }
        DBSchema DataSchema { get; set; }
        SqlQuery Query { get; set; }
    }
    public interface IDataSourceModel : ISqlDataSourceModel {
    }
    public class DataSourceModel : IDataSourceModel {
        public string ConnectionName { get; set; }
        public SqlDataConnection DataConnection { get; set; }
        public DBSchema DataSchema { get; set; }
        public SqlQuery Query { get; set; }
    }
}

namespace DevExpress.DataAccess.Wizard.Presenters {
    // The wizard page where a query is configured; the type names the page a wizard starts on.
    public class ConfigureQueryPage<TModel> where TModel : DevExpress.DataAccess.Wizard.Model.ISqlDataSourceModel {
    }
}
