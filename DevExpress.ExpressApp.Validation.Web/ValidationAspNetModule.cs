/*
 * Registers the ASP.NET validation module, which adds two validation controllers and declares
 * ValidationModule and SystemAspNetModule as required modules. It exports no business types and
 * supplies no database updaters.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Updating;
using DevExpress.ExpressApp.Web.SystemModule;
using DevExpress.Utils;
using System.Drawing;
using System.ComponentModel;

namespace DevExpress.ExpressApp.Validation.Web {
    [ToolboxTabName("DX.15.2: XAF Modules")]
    [DXToolboxItem(true)]
    [ToolboxBitmap(typeof(ValidationAspNetModule), "Resources.Toolbox_Module_Validation_Web.ico")]
    [Description("Extends the ValidationModule with Controllers that manage the client-side validation in ASP.NET applications.")]
    [ToolboxItemFilter("Xaf.Platform.Web")]
    public sealed class ValidationAspNetModule : ModuleBase {
        protected override IEnumerable<Type> GetRegularTypes() {
            return null;
        }
        protected override IEnumerable<Type> GetDeclaredExportedTypes() {
            return Type.EmptyTypes;
        }
        protected override IEnumerable<Type> GetDeclaredControllerTypes() {
            // These two controllers are the module's whole contribution to the application.
            return new Type[] { typeof(InplaceEditorsValidationControllerWeb), typeof(WebValidationResultsController) };
        }
        protected override ModuleTypeList GetRequiredModuleTypesCore() {
            // Both listed modules must be present in the application when this module is used.
            return new ModuleTypeList(typeof(ValidationModule), typeof(SystemAspNetModule));
        }
        public override IEnumerable<ModuleUpdater> GetModuleUpdaters(DevExpress.ExpressApp.IObjectSpace objectSpace, Version versionFromDB) {
            // Returns the shared empty collection whatever the stored database version is.
            return ModuleUpdater.EmptyModuleUpdaters;
        }
    }
}
