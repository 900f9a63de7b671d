namespace DevExpress.Xpf.Reports.UserDesigner.Native.Services {
    /// <summary>
    /// The report's parameters as the editors (such as the query wizard) offer them.
    /// </summary>
    public interface IParameterService {
    }
}
