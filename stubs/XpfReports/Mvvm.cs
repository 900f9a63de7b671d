// Stand-in for the DevExpress MVVM library (DevExpress.Mvvm, .Mvvm.Native, .Mvvm.UI, .Mvvm.UI.Interactivity,
// .Mvvm.UI.Native): behaviours, the dialog/message/splash services, MayBe.With and DependencyPropertyRegistrator,
// with only the members the report-designer helpers use. Behaviours are DependencyObjects (WindowsBase only).
using System;
using System.Collections.ObjectModel;
using System.Linq.Expressions;
using System.Reflection;
using System.Windows;

namespace DevExpress.Mvvm {
    public enum MessageResult { None, OK, Cancel }
    public enum MessageButton { OK, OKCancel }
    public enum MessageIcon { Error }

    public interface IDialogService {
        MessageResult ShowDialog(MessageButton dialogButtons, string title, object viewModel);
    }
    public interface IMessageBoxService {
        MessageResult ShowMessage(string messageBoxText, string caption, MessageButton button, MessageIcon icon);
    }
    public interface ISplashScreenService {
        void ShowSplashScreen(string state);
        void HideSplashScreen();
    }
}

namespace DevExpress.Mvvm.Native {
    public static class MayBe {
        public static TR With<TI, TR>(this TI input, Func<TI, TR> evaluator) where TI : class {
            return input == null ? default(TR) : evaluator(input);
        }
    }
}

namespace DevExpress.Mvvm.UI.Interactivity {
    public abstract class Behavior : DependencyObject {
        protected DependencyObject AssociatedObjectCore { get; private set; }
        public void Attach(DependencyObject obj) {
            AssociatedObjectCore = obj;
            OnAttached();
        }
        public void Detach() {
            OnDetaching();
            AssociatedObjectCore = null;
        }
        protected virtual void OnAttached() { }
        protected virtual void OnDetaching() { }
    }
    public abstract class Behavior<T> : Behavior where T : DependencyObject {
        public T AssociatedObject { get { return (T)AssociatedObjectCore; } }
    }

    // The behaviours of an object; adding one attaches it to that object, removing one detaches it.
    public class BehaviorCollection : Collection<Behavior> {
        readonly DependencyObject owner;
        public BehaviorCollection(DependencyObject owner) { this.owner = owner; }
        protected override void InsertItem(int index, Behavior item) {
            base.InsertItem(index, item);
            item.Attach(owner);
        }
        protected override void RemoveItem(int index) {
            this[index].Detach();
            base.RemoveItem(index);
        }
    }

    public static class Interaction {
        static readonly DependencyProperty BehaviorsProperty = DependencyProperty.RegisterAttached("Behaviors", typeof(BehaviorCollection), typeof(Interaction), new PropertyMetadata(null));
        public static BehaviorCollection GetBehaviors(DependencyObject obj) {
            var behaviors = (BehaviorCollection)obj.GetValue(BehaviorsProperty);
            if(behaviors == null) {
                behaviors = new BehaviorCollection(obj);
                obj.SetValue(BehaviorsProperty, behaviors);
            }
            return behaviors;
        }
    }
}

namespace DevExpress.Mvvm.UI {
    using DevExpress.Mvvm.UI.Interactivity;

    // The window that holds the element the service is attached to.
    public class CurrentWindowService : Behavior<FrameworkElement> {
        public Window ActualWindow { get { return Window.GetWindow(AssociatedObject); } }
    }
}

namespace DevExpress.Mvvm.UI.Native {
    public class DependencyPropertyRegistrator<T> where T : DependencyObject {
        public static DependencyPropertyRegistrator<T> New() { return new DependencyPropertyRegistrator<T>(); }

        // The property is named after the CLR property the expression reads.
        public DependencyPropertyRegistrator<T> Register<TProperty>(Expression<Func<T, TProperty>> property, out DependencyProperty propertyField, TProperty defaultValue) {
            propertyField = DependencyProperty.Register(GetName(property), typeof(TProperty), typeof(T), new PropertyMetadata(defaultValue));
            return this;
        }

        // A DataTemplate property whose content is the service; the accessor hands that service to an action,
        // and does nothing while no template is set or its content is not such a service.
        public DependencyPropertyRegistrator<T> RegisterServiceTemplateProperty<TService>(out DependencyProperty propertyField, out Action<T, Action<TService>> serviceAccessor, Expression<Func<T, DataTemplate>> property) where TService : class {
            var templateProperty = DependencyProperty.Register(GetName(property), typeof(DataTemplate), typeof(T), new PropertyMetadata(null));
            propertyField = templateProperty;
            serviceAccessor = (owner, action) => {
                var template = (DataTemplate)owner.GetValue(templateProperty);
                var service = template == null ? null : template.LoadContent() as TService;
                if(service != null)
                    action(service);
            };
            return this;
        }

        // FrameworkElement.DefaultStyleKeyProperty is protected, so it is read by reflection.
        public DependencyPropertyRegistrator<T> OverrideDefaultStyleKey() {
            var defaultStyleKey = (DependencyProperty)typeof(FrameworkElement).GetField("DefaultStyleKeyProperty", BindingFlags.Static | BindingFlags.NonPublic).GetValue(null);
            defaultStyleKey.OverrideMetadata(typeof(T), new FrameworkPropertyMetadata(typeof(T)));
            return this;
        }

        static string GetName(LambdaExpression property) {
            return ((MemberExpression)property.Body).Member.Name;
        }
    }
}
