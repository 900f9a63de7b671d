// Stand-in for the application framework's module types (DevExpress.ExpressApp ModuleBase, ModuleTypeList,
// IObjectSpace, Updating.ModuleUpdater, and the ValidationModule and SystemAspNetModule that the web validation module
// requires), written from the calls the validation module (DevExpress.ExpressApp.Validation.Web) makes.
using System;
using System.Collections.Generic;

namespace DevExpress.ExpressApp {
    public interface IObjectSpace {
    }

    public class ModuleTypeList : List<Type> {
        public ModuleTypeList(params Type[] types) : base(types) {
        }
    }

    // A module declares its controllers and the modules it needs; the host reads them through the public members.
    public abstract class ModuleBase {
        protected virtual IEnumerable<Type> GetRegularTypes() {
            return Type.EmptyTypes;
        }
        protected virtual IEnumerable<Type> GetDeclaredExportedTypes() {
            return Type.EmptyTypes;
        }
        protected virtual IEnumerable<Type> GetDeclaredControllerTypes() {
            return Type.EmptyTypes;
        }
        protected virtual ModuleTypeList GetRequiredModuleTypesCore() {
            return new ModuleTypeList();
        }
        public virtual IEnumerable<Updating.ModuleUpdater> GetModuleUpdaters(IObjectSpace objectSpace, Version versionFromDB) {
            return Updating.ModuleUpdater.EmptyModuleUpdaters;
        }
        public IEnumerable<Type> GetControllerTypes() {
            return GetDeclaredControllerTypes();
        }
        public ModuleTypeList RequiredModuleTypes {
            get { return GetRequiredModuleTypesCore(); }
        }
    }
}

namespace DevExpress.ExpressApp.Updating {
    public class ModuleUpdater {
        public static readonly ModuleUpdater[] EmptyModuleUpdaters = new ModuleUpdater[0];
    }
}

namespace DevExpress.ExpressApp.Validation {
    public sealed class ValidationModule : ModuleBase {
    }
}

namespace DevExpress.ExpressApp.Web.SystemModule {
    public sealed class SystemAspNetModule : ModuleBase {
    }
}
