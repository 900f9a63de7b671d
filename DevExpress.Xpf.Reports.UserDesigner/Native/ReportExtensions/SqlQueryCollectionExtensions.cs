using System.Linq;
using DevExpress.DataAccess.Sql;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.ReportExtensions {
    public static class SqlQueryCollectionExtensions {
        /// <summary>
        /// The query's own name if no other query of the collection has it, else that name with the first free number.
        /// </summary>
        public static string GenerateUniqueName(this SqlQueryCollection queries, SqlQuery query) {
            var baseName = string.IsNullOrEmpty(query.Name) ? "Query" : query.Name;
            var name = baseName;
            for(int i = 1; queries.Any(x => x != query && x.Name == name); i++)
                name = baseName + i;
            return name;
        }
    }
}
