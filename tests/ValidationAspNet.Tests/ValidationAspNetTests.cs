/*
 * Drives the ASP.NET validation module's controllers through frames and views and checks what they
 * put on editors and grids. The tests cover the results popup's refresh flag following
 * HighlightErrors, the immediate-post script only on an editable HighlightErrors editor, the
 * batch-grid script only for columns with rules, inline editors hooked only while their view is
 * shown, and a detail view editor's client validation settings. The last test runs the generated
 * batch handler in node against the module's embedded client script.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Web;
using System.Web.UI;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Validation;
using DevExpress.ExpressApp.Validation.AllContextsView;
using DevExpress.ExpressApp.Validation.Web;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.ExpressApp.Web.SystemModule;
using DevExpress.ExpressApp.Web.Templates;
using DevExpress.Persistent.Validation;
using DevExpress.Web;
using Xunit;

namespace ValidationAspNet.Tests {
    /// <summary>
    /// Name carries the only rule; Email is the column and editor that must get nothing.
    /// </summary>
    public class Contact {
        public string Name { get; set; }
        public string Email { get; set; }
    }

    // The host's part: a frame holding the module's controllers shows stand-in views of Contact, which has one
    // required-value rule on Name.
    public class ValidationAspNetTests {
        /// <summary>
        /// xUnit builds a new instance for each test, so this resets the static rules another test
        /// may have cleared; the theme name reappears in the cell error class the node test
        /// expects.
        /// </summary>
        public ValidationAspNetTests() {
            BaseXafPage.CurrentTheme = "XafTheme";
            Validator.Rules.Clear();
            Validator.Rules.Add(new RuleRequiredField(typeof(Contact), "Name", "Name must not be empty."));
        }

        private static Frame CreateFrame(Frame frame) {
            foreach(Type controllerType in new ValidationAspNetModule().GetControllerTypes()) {
                // Each controller type needs a public parameterless constructor, or
                // Activator.CreateInstance throws.
                frame.RegisterController((Controller)Activator.CreateInstance(controllerType));
            }
            // The frame passed in is returned, which lets callers cast it back to its own type.
            return frame;
        }
        private static ASPxGridView ShowGrid(Frame frame, Type objectType, GridViewEditingMode mode, params GridViewDataColumn[] columns) {
            ASPxGridView grid = new ASPxGridView();
            grid.SettingsEditing.Mode = mode;
            foreach(GridViewDataColumn column in columns) {
                grid.DataColumns.Add(column);
            }
            // The columns are in the grid before SetView, as the batch tests read the grid's
            // handler right after this returns.
            frame.SetView(new ListView(objectType, new ASPxGridListEditor(grid)));
            return grid;
        }
        // Puts the control on a page and runs the page, which raises the control's Load.
        private static void LoadOnPage(Control control) {
            Page page = new Page();
            page.Controls.Add(control);
            // The response writes to a StringWriter that nothing reads; only the Load side effects
            // matter.
            page.ProcessRequest(new HttpContext(new HttpRequest("Default.aspx", "http://localhost/Default.aspx", ""), new HttpResponse(new StringWriter())));
        }

        [Fact]
        public void ResultsControllerKeepsPopupRefreshFlagInStepWithHighlightErrors() {
            PopupWindow popup = (PopupWindow)CreateFrame(new PopupWindow());
            ValidationResults results = new ValidationResults();
            results.HighlightErrors = true;
            popup.SetView(new DetailView(typeof(ValidationResults), results));
            Assert.True(popup.RefreshParentWindowOnCloseButtonClick);
            results.HighlightErrors = false;
            Assert.False(popup.RefreshParentWindowOnCloseButtonClick);
            // Once the view is removed the controller no longer follows HighlightErrors, so the
            // flag stays false.
            popup.SetView(null);
            results.HighlightErrors = true;
            Assert.False(popup.RefreshParentWindowOnCloseButtonClick);
        }

        [Theory]
        [InlineData(ViewEditMode.Edit, true)]
        [InlineData(ViewEditMode.View, false)]
        public void ResultsControllerSetsImmediatePostScriptInEditModeOnly(ViewEditMode mode, bool expectScript) {
            Frame frame = CreateFrame(new Frame());
            DetailView view = new DetailView(typeof(ValidationResults), new ValidationResults());
            ASPxPropertyEditor highlightErrors = new ASPxPropertyEditor("HighlightErrors") { ViewEditMode = mode };
            view.Items.Add(highlightErrors);
            frame.SetView(view);
            highlightErrors.CreateControl();
            // The ValueChanged handler is read only after the editor has gone through a page's
            // Load; in View mode it stays null.
            LoadOnPage(highlightErrors.Editor);
            string expected = expectScript ? WebPropertyEditorImmediatePostDataController.GetImmediatePostDataScript() : null;
            Assert.Equal(expected, ((ASPxEdit)highlightErrors.Editor).GetClientSideEventHandler("ValueChanged"));
        }

        [Fact]
        public void BatchGridGetsScriptForColumnsWithRulesOnly() {
            Frame frame = CreateFrame(new Frame());
            ASPxGridView grid = ShowGrid(frame, typeof(Contact), GridViewEditingMode.Batch, new GridViewDataColumn("Name"), new GridViewDataColumn("Email"));
            string script = grid.GetClientSideEventHandler("BatchEditRowValidating");
            // Batch mode must validate on end of edit, and the handler registers a validator for
            // Name, which has a rule, and none for Email.
            Assert.True(grid.SettingsEditing.BatchEditSettings.AllowValidationOnEndEdit);
            Assert.Contains("columnsValidationHandlers[\"Name\"] = function() { clientSideValidator.AddRule(", script);
            Assert.DoesNotContain("\"Email\"", script);

            Validator.Rules.Clear();
            // With no rules left, a new grid on the same frame gets no BatchEditRowValidating
            // handler at all.
            ASPxGridView gridWithoutRules = ShowGrid(frame, typeof(Contact), GridViewEditingMode.Batch, new GridViewDataColumn("Name"));
            Assert.Null(gridWithoutRules.GetClientSideEventHandler("BatchEditRowValidating"));
        }

        [Fact]
        public void InlineGridEditorsAreHookedWhileTheViewIsShown() {
            Frame frame = CreateFrame(new Frame());
            ASPxPropertyEditor nameEditor = new ASPxPropertyEditor("Name");
            EditModeDataItemTemplate template = new EditModeDataItemTemplate(nameEditor);
            ShowGrid(frame, typeof(Contact), GridViewEditingMode.Inline, new GridViewDataColumn("Name") { EditItemTemplate = template });
            // Instantiating the edit template while the grid's view is shown gives the editor a
            // Validation handler; after SetView(null) a fresh instantiation leaves none.
            template.InstantiateIn(new Control());
            Assert.NotNull(((ASPxEdit)nameEditor.Editor).GetClientSideEventHandler("Validation"));

            frame.SetView(null);
            template.InstantiateIn(new Control());
            Assert.Null(((ASPxEdit)nameEditor.Editor).GetClientSideEventHandler("Validation"));
        }

        [Fact]
        public void DetailViewEditorWithRulesGetsValidationSettings() {
            Frame frame = CreateFrame(new Frame());
            DetailView view = new DetailView(typeof(Contact), new Contact());
            ASPxPropertyEditor nameEditor = new ASPxPropertyEditor("Name");
            ASPxPropertyEditor emailEditor = new ASPxPropertyEditor("Email");
            view.Items.Add(nameEditor);
            view.Items.Add(emailEditor);
            frame.SetView(view);
            nameEditor.CreateControl();
            emailEditor.CreateControl();
            ASPxEdit name = (ASPxEdit)nameEditor.Editor;
            // Name, with its rule, shows errors as an image with tooltip, validates on losing
            // focus, gets an Init handler and carries the rule's message in its Validation
            // handler; Email gets no Validation handler.
            Assert.Equal(ErrorDisplayMode.ImageWithTooltip, name.ValidationSettings.ErrorDisplayMode);
            Assert.Equal("function(s, e) { s.Validate(); }", name.GetClientSideEventHandler("LostFocus"));
            Assert.NotNull(name.GetClientSideEventHandler("Init"));
            Assert.Contains("\"Name must not be empty.\"", name.GetClientSideEventHandler("Validation"));
            Assert.Null(((ASPxEdit)emailEditor.Editor).GetClientSideEventHandler("Validation"));
        }

        [Fact]
        public void BatchScriptRunsAgainstTheModulesClientScript() {
            Frame frame = CreateFrame(new Frame());
            ASPxGridView grid = ShowGrid(frame, typeof(Contact), GridViewEditingMode.Batch, new GridViewDataColumn("Name"));
            string clientScript;
            // The client script is an embedded resource of the module's assembly; if no resource
            // has that name the stream is null and StreamReader throws.
            using(StreamReader reader = new StreamReader(typeof(ValidationAspNetModule).Assembly.GetManifestResourceStream(ValidationScriptGenerator.ClientScriptResourceName))) {
                clientScript = reader.ReadToEnd();
            }
            string file = Path.GetTempFileName();
            // The appended code fakes a grid whose Name column has index 0 and an event for row 3;
            // run("") should fail with the rule's message and set grid.cellErrors["3:0"], while
            // run("Ann") stays valid and, on its fresh grid, leaves cellErrors undefined, which
            // JSON.stringify writes as null.
            File.WriteAllText(file, clientScript + @"
var handler = " + grid.GetClientSideEventHandler("BatchEditRowValidating") + @";
function run(value) {
    var grid = { GetColumnByField: function(field) { return field === ""Name"" ? { index: 0 } : null; } };
    var e = { visibleIndex: 3, validationInfo: { 0: { value: value, isValid: true, errorText: """" } } };
    handler(grid, e);
    console.log(JSON.stringify([e.validationInfo[0].isValid, e.validationInfo[0].errorText, grid.cellErrors]));
}
run("""");
run(""Ann"");
");
            ProcessStartInfo startInfo = new ProcessStartInfo("node", "\"" + file + "\"") { UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true };
            Process node;
            try {
                node = Process.Start(startInfo);
            }
            catch(Win32Exception ex) {
                // A missing node executable raises Win32Exception; the return keeps node
                // definitely assigned for the code below.
                Assert.Fail("node was not found (install nodejs): " + ex.Message);
                return;
            }
            string output = node.StandardOutput.ReadToEnd();
            string errors = node.StandardError.ReadToEnd();
            node.WaitForExit();
            File.Delete(file);
            // A failing script's stderr becomes the assertion message.
            Assert.True(node.ExitCode == 0, errors);
            // console.log ends each line with a newline, so splitting on it and dropping empties
            // gives one entry per run.
            Assert.Equal(new[] {
                "[false,\"Name must not be empty.\",{\"3:0\":{\"cssClass\":\"dxGridView_gvCellError_XafTheme\",\"imageUrl\":\"Images/Validation_Error.png\"}}]",
                "[true,\"\",null]"
            }, output.Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries));
        }
    }
}
