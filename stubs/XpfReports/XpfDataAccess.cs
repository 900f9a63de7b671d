// Stand-in for the DevExpress WPF data access UI (DevExpress.Xpf.DataAccess.DataSourceWizard, .Native,
// .WaitForm): the data source wizard control and its model, the exception handler and the wait form that report
// through the MVVM services. The wizard control is a DependencyObject, not a Control.
using System;
using System.Windows;
using DevExpress.DataAccess.Wizard.Services;
using DevExpress.Mvvm;

namespace DevExpress.Xpf.DataAccess.DataSourceWizard {
    public abstract class DataSourceWizardModelBase {
    }

    public class DataSourceWizardControl : DependencyObject {
        public static readonly DependencyProperty ModelProperty = DependencyProperty.Register("Model", typeof(DataSourceWizardModelBase), typeof(DataSourceWizardControl), new PropertyMetadata(null));
        public DataSourceWizardModelBase Model { get { return (DataSourceWizardModelBase)GetValue(ModelProperty); } set { SetValue(ModelProperty, value); } }
    }
}

namespace DevExpress.Xpf.DataAccess.Native {
    // Shows the exception's message in a message box.
    public class ExceptionHandler : IExceptionHandler {
        readonly Action<Action<IMessageBoxService>> doWithMessageBoxService;
        readonly string caption;
        public ExceptionHandler(Action<Action<IMessageBoxService>> doWithMessageBoxService, string caption) {
            this.doWithMessageBoxService = doWithMessageBoxService;
            this.caption = caption ?? "Error";
        }
        public void HandleException(Exception exception) {
            doWithMessageBoxService(service => service.ShowMessage(exception.Message, caption, MessageButton.OK, MessageIcon.Error));
        }
    }
}

namespace DevExpress.Xpf.DataAccess.WaitForm {
    // The wait form is the splash screen service's window.
    public class WaitFormActivator : IWaitFormActivator {
        readonly Action<Action<ISplashScreenService>> doWithSplashScreenService;
        public WaitFormActivator(Action<Action<ISplashScreenService>> doWithSplashScreenService) {
            this.doWithSplashScreenService = doWithSplashScreenService;
        }
        public void ShowWaitForm(string description) { doWithSplashScreenService(service => service.ShowSplashScreen(description)); }
        public void CloseWaitForm() { doWithSplashScreenService(service => service.HideSplashScreen()); }
    }
}
