using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Reports.UserDesigner.Helpers;
using DevExpress.Xpf.Reports.UserDesigner.Native;
using DevExpress.Xpf.Reports.UserDesigner.ReportExplorer;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.XtraReports.UI;

// The designer's part: sort a few controls, track a field list, create images, and check format strings in an
// editor, then print what the helpers answer.
public class CalculatedFieldModel : XRComponentModelBase {
    string name;
    public string Name { get { return name; } set { name = value; RaisePropertyChanged("Name"); } }
}

public class Renderer : INativeRenderer2 {
}

public static class Program {
    public static void Main() {
        List<XRControl> controls = new List<XRControl> { new XRControl { TabIndex = 2 }, new XRChart { TabIndex = 0 }, new XRControl { TabIndex = 1 } };
        controls.Sort(new ControlComparer());
        Console.WriteLine("ControlComparer, by tab index: " + string.Join(", ", controls.Select(c => c.GetType().Name + " " + c.TabIndex)));

        ObservableCollection<IReportExplorerItem> fieldList = new ObservableCollection<IReportExplorerItem>();
        Console.Write("FieldListComponentTracker, tracking starts:");
        new FieldListComponentTracker(fieldList, () => Console.WriteLine(" field list updated"));
        CalculatedFieldModel field = new CalculatedFieldModel();
        Console.Write("FieldListComponentTracker, a field added:");
        fieldList.Add(field);
        Console.Write("FieldListComponentTracker, its Name changed:");
        field.Name = "Total";

        NativeImageFactory.Instance.SetNativeRendererFactory(() => new Renderer());
        Console.WriteLine("NativeImageFactory, with a factory set: renderer " + NativeImageFactory.Instance.Create().Renderer.GetType().Name);
        NativeImageFactory.Instance.SetNativeRendererFactory(null);
        Console.WriteLine("NativeImageFactory, by default: renderer " + NativeImageFactory.Instance.Create().Renderer.GetType().Name);

        BaseEdit edit = new BaseEdit();
        Interaction.GetBehaviors(edit).Add(new FormatStringValidationBehavior());
        foreach(string format in new string[] { "{0:N2}", "{1}" }) {
            edit.EditValue = format;
            Console.WriteLine("FormatStringValidationBehavior, \"" + format + "\": " + (edit.DoValidate() ? "valid" : "invalid: " + edit.ValidationError));
        }
    }
}
