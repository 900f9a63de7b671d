// Stand-in for the application framework's views and frames (DevExpress.ExpressApp ObjectView, CompositeView,
// DetailView, ListView, Frame, ObjectViewController<,>, Editors.ListEditor, Editors.ViewEditMode, Web.PopupWindow),
// written from the calls the validation module (DevExpress.ExpressApp.Validation.Web) makes.
// A frame shows one view at a time: setting a view deactivates the controllers of the old one and activates those
// whose view and object types fit the new one.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Editors;

namespace DevExpress.ExpressApp.Editors {
    public enum ViewEditMode { View, Edit }

    public abstract class ListEditor {
    }
}

namespace DevExpress.ExpressApp {
    public abstract class ObjectView {
        protected ObjectView(Type objectType, object currentObject) {
            ObjectType = objectType;
            CurrentObject = currentObject;
        }
        public Type ObjectType { get; private set; }
        public object CurrentObject { get; private set; }
    }

    public class CompositeView : ObjectView {
        private readonly List<object> items = new List<object>();
        public CompositeView(Type objectType, object currentObject) : base(objectType, currentObject) {
        }
        public IList<object> Items {
            get { return items; }
        }
        public IEnumerable<T> GetItems<T>() {
            return items.OfType<T>();
        }
    }

    public class DetailView : CompositeView {
        public DetailView(Type objectType, object currentObject) : base(objectType, currentObject) {
        }
    }

    public class ListView : ObjectView {
        public ListView(Type objectType, ListEditor editor) : base(objectType, null) {
            Editor = editor;
        }
        public ListEditor Editor { get; private set; }
    }

    public abstract class Controller {
        public Frame Frame { get; internal set; }
        /// <summary>
        /// Here Active is a plain bool that only the frame sets, through Activate and Deactivate;
        /// in XAF, Controller.Active is a BoolList, which is true only while every key in it is
        /// true.
        /// </summary>
        public bool Active { get; private set; }
        internal abstract bool IsSuitableFor(ObjectView view);
        internal abstract void SetView(ObjectView view);
        internal void Activate(ObjectView view) {
            SetView(view);
            Active = true;
            OnActivated();
        }
        internal void Deactivate() {
            OnDeactivated();
            Active = false;
            SetView(null);
        }
        protected virtual void OnActivated() {
        }
        protected virtual void OnDeactivated() {
        }
    }

    public class ObjectViewController<TView, TObject> : Controller where TView : ObjectView {
        public TView View { get; private set; }
        public TObject ViewCurrentObject {
            get { return (TObject)View.CurrentObject; }
        }
        internal override bool IsSuitableFor(ObjectView view) {
            return view is TView && typeof(TObject).IsAssignableFrom(view.ObjectType);
        }
        internal override void SetView(ObjectView view) {
            View = (TView)view;
        }
    }

    public class Frame {
        private readonly List<Controller> controllers = new List<Controller>();
        public ObjectView View { get; private set; }
        public void RegisterController(Controller controller) {
            controller.Frame = this;
            controllers.Add(controller);
        }
        public void SetView(ObjectView view) {
            foreach(Controller controller in controllers.Where(c => c.Active)) {
                controller.Deactivate();
            }
            View = view;
            if(view != null) {
                foreach(Controller controller in controllers.Where(c => c.IsSuitableFor(view))) {
                    controller.Activate(view);
                }
            }
        }
    }
}

namespace DevExpress.ExpressApp.Web {
    public class PopupWindow : Frame {
        public bool RefreshParentWindowOnCloseButtonClick { get; set; }
    }
}
