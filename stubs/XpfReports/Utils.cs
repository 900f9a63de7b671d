// Stand-in for DevExpress.Utils.AssemblyHelper: the pack URI of a resource compiled into an assembly.
using System;
using System.Reflection;

namespace DevExpress.Utils {
    public static class AssemblyHelper {
        public static Uri GetResourceUri(Assembly assembly, string path) {
            return new Uri(string.Format("pack://application:,,,/{0};component/{1}", assembly.GetName().Name, path));
        }
    }
}
