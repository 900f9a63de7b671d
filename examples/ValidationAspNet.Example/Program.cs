using System;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Validation.Web;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.ExpressApp.Web.Templates;
using DevExpress.Persistent.Validation;
using DevExpress.Web;

// The host's part: load the module, show a list view and a detail view of Contact with one rule in a frame that
// holds the module's controllers, and print the client scripts the controllers assign.
public class Contact {
    public string Name { get; set; }
    public string Email { get; set; }
}

public static class Program {
    public static void Main() {
        BaseXafPage.CurrentTheme = "Default";
        Validator.Rules.Add(new RuleRequiredField(typeof(Contact), "Name", "Name must not be empty."));
        Frame frame = new Frame();
        foreach(Type controllerType in new ValidationAspNetModule().GetControllerTypes()) {
            frame.RegisterController((Controller)Activator.CreateInstance(controllerType));
        }

        ASPxGridView grid = new ASPxGridView();
        grid.SettingsEditing.Mode = GridViewEditingMode.Batch;
        grid.DataColumns.Add(new GridViewDataColumn("Name"));
        grid.DataColumns.Add(new GridViewDataColumn("Email"));
        frame.SetView(new ListView(typeof(Contact), new ASPxGridListEditor(grid)));
        Console.WriteLine("List view, grid BatchEditRowValidating:");
        Console.WriteLine(grid.GetClientSideEventHandler("BatchEditRowValidating"));

        DetailView detailView = new DetailView(typeof(Contact), new Contact());
        ASPxPropertyEditor nameEditor = new ASPxPropertyEditor("Name");
        detailView.Items.Add(nameEditor);
        frame.SetView(detailView);
        nameEditor.CreateControl();
        ASPxEdit editor = (ASPxEdit)nameEditor.Editor;
        foreach(string eventName in new string[] { "Init", "LostFocus", "Validation" }) {
            Console.WriteLine();
            Console.WriteLine("Detail view, Name editor " + eventName + ":");
            Console.WriteLine(editor.GetClientSideEventHandler(eventName));
        }
        frame.SetView(null);
    }
}
