/*
 * Edits the SQL queries of a data source. Adding an item opens a query wizard seeded with the data
 * source's connection and schema, then appends the resulting query under a unique name. The
 * abstract base merges property-grid editor resources into the detailed-description part of the
 * template. On first load the editor reads the dialog title from a theme style and opens the
 * connection, closing its window if that throws. Dialog, splash-screen and message-box services
 * come through template properties and static accessors. On closing with committed changes, the
 * report's data sources and the query result schema are refreshed.
 */
using System.Windows;
using DevExpress.Utils;
using System.Linq;
using DevExpress.Xpf.Reports.UserDesigner.Native;
using System;
using System.Collections;
using DevExpress.Data.Filtering;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Xpf.Diagram;
using DevExpress.Xpf.Diagram.DiagramComponents;
using DevExpress.Xpf.Reports.UserDesigner.CollectionEditors;
using DevExpress.Xpf.Reports.UserDesigner.Native.Services;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.Xpf.Reports.UserDesigner.Themes;
using DevExpress.Xpf.Utils.Themes;
using DevExpress.XtraReports.UI;
using System.Windows.Markup;
using DevExpress.DataAccess.Sql;
using DevExpress.Xpf.DataAccess.Native;
using DevExpress.Xpf.DataAccess.WaitForm;
using DevExpress.DataAccess.Wizard.Services;
using DevExpress.DataAccess.Native;
using DevExpress.DataAccess.Native.Sql;
using DevExpress.DataAccess.Wizard.Model;
using DevExpress.DataAccess.Wizard.Native;
using System.Windows.Controls;
using DevExpress.Xpf.Reports.UserDesigner.Native.ReportExtensions;
using DevExpress.DataAccess.Wizard.Presenters;

namespace DevExpress.Xpf.Reports.UserDesigner.Editors {
    public abstract class CollectionEditorWithPropertyGridEditors : SingleSelectionCollectionEditor {
        public override void OnApplyTemplate() {
            base.OnApplyTemplate();
            // The template must supply PART_DetailedDescription as a ContentControl, because the
            // resource copy below uses it without a null check.
            var detailedDescr = (ContentControl)(object)GetTemplateChild("PART_DetailedDescription");
            var dictionary = new ResourceDictionary { Source = AssemblyHelper.GetResourceUri(typeof(CollectionEditorWithPropertyGridEditors).Assembly, "Themes/PropertyGridEditors.xaml") };
            // ResourceDictionary.Add throws for a key already present, so every key in
            // PropertyGridEditors.xaml must be new to the part's resources.
            foreach (DictionaryEntry entry in dictionary)
                detailedDescr.Resources.Add(entry.Key, entry.Value);
        }
    }
    public class SqlQueryCollectionUITypeEditor : CollectionEditorWithPropertyGridEditors {
        public static readonly System.Windows.DependencyProperty ReportModelProperty;
        public static readonly System.Windows.DependencyProperty DataSourceWizardServiceTemplateProperty;
        /// <summary>
        /// These accessors are set by the registration in the static constructor, and the DoWith
        /// methods pass this editor and the caller's action to them.
        /// </summary>
        static readonly Action<SqlQueryCollectionUITypeEditor, Action<IDialogService>> dataSourceWizardServiceAccessor;
        public static readonly System.Windows.DependencyProperty SplashScreenServiceTemplateProperty;
        static readonly Action<SqlQueryCollectionUITypeEditor, Action<ISplashScreenService>> splashScreenServiceAccessor;
        public static readonly System.Windows.DependencyProperty MessageBoxServiceTemplateProperty;
        static readonly Action<SqlQueryCollectionUITypeEditor, Action<IMessageBoxService>> messageBoxServiceAccessor;
        public static readonly System.Windows.DependencyProperty DataSourceProperty;

        /// <summary>
        /// Both objects route through this editor's splash-screen and message-box wrappers, so
        /// connection opening shows progress and errors through the templated services.
        /// </summary>
        readonly IWaitFormActivator waitFormActivator;
        readonly IExceptionHandler exceptionHandler;
        /// <summary>
        /// The title is read from the theme style in the Loaded handler and used as the wizard
        /// dialog title in AddItem.
        /// </summary>
        string title;

        static SqlQueryCollectionUITypeEditor() {
            DependencyPropertyRegistrator<SqlQueryCollectionUITypeEditor>.New()
                .Register(d => d.ReportModel, out ReportModelProperty, (XtraReportModel)null)
                .Register(d => d.DataSource, out DataSourceProperty, (SqlDataSource)null)
                .RegisterServiceTemplateProperty<IDialogService>(out DataSourceWizardServiceTemplateProperty, out dataSourceWizardServiceAccessor, d => d.DataSourceWizardServiceTemplate)
                .RegisterServiceTemplateProperty<ISplashScreenService>(out SplashScreenServiceTemplateProperty, out splashScreenServiceAccessor, d => d.SplashScreenServiceTemplate)
                .RegisterServiceTemplateProperty<IMessageBoxService>(out MessageBoxServiceTemplateProperty, out messageBoxServiceAccessor, d => d.MessageBoxServiceTemplate)
                .OverrideDefaultStyleKey();
        }

        public SqlQueryCollectionUITypeEditor() {
            waitFormActivator = new WaitFormActivator(DoWithSplashScreenService);
            exceptionHandler = new ExceptionHandler(DoWithMessageBoxService, null);
            // The handler unsubscribes itself on its first run, so the title lookup and the
            // connection opening happen once per editor, even if it is loaded again.
            Loaded += SqlQueryCollectionUITypeEditor_Loaded;
        }

        void SqlQueryCollectionUITypeEditor_Loaded(object sender, RoutedEventArgs e) {
            Loaded -= SqlQueryCollectionUITypeEditor_Loaded;
            var style = (Style)FindResource(new ReportDesignerThemeKeyExtension { ResourceKey = ReportDesignerThemeKeys.DataSourceWizardDialogStyle });
            // This takes the Value of the first Setter for Window.TitleProperty, and First throws
            // if the style has no such setter.
            title = (string)style.With(x => x.Setters.OfType<Setter>().First(s => s.Property == Window.TitleProperty).Value);
            try {
                ConnectionHelper.OpenConnection(DataSource.Connection, exceptionHandler, waitFormActivator, null);
            }
            catch(Exception exception) {
                // When OpenConnection throws, the editor finds its host window through the
                // attached CurrentWindowService behavior, shows the message and closes the window.
                // First throws if no such behavior is attached.
                var windowService = Interaction.GetBehaviors(this).OfType<CurrentWindowService>().First();
                DoWithMessageBoxService(dialog => dialog.ShowMessage(exception.Message, "Error", MessageButton.OK, MessageIcon.Error));
                windowService.ActualWindow.Close();
            }
        }

        protected void DoWithDataSourceWizardService(Action<IDialogService> action) { dataSourceWizardServiceAccessor(this, action); }
        public System.Windows.DataTemplate DataSourceWizardServiceTemplate { get { return (System.Windows.DataTemplate)GetValue(DataSourceWizardServiceTemplateProperty); } set { SetValue(DataSourceWizardServiceTemplateProperty, value); } }
        protected void DoWithSplashScreenService(Action<ISplashScreenService> action) { splashScreenServiceAccessor(this, action); }
        public System.Windows.DataTemplate SplashScreenServiceTemplate { get { return (System.Windows.DataTemplate)GetValue(SplashScreenServiceTemplateProperty); } set { SetValue(SplashScreenServiceTemplateProperty, value); } }
        protected void DoWithMessageBoxService(Action<IMessageBoxService> action) { messageBoxServiceAccessor(this, action); }
        public System.Windows.DataTemplate MessageBoxServiceTemplate { get { return (System.Windows.DataTemplate)GetValue(MessageBoxServiceTemplateProperty); } set { SetValue(MessageBoxServiceTemplateProperty, value); } }

        public SqlDataSource DataSource { get { return (SqlDataSource)GetValue(DataSourceProperty); } set { SetValue(DataSourceProperty, value); } }
        public XtraReportModel ReportModel { get { return (XtraReportModel)GetValue(ReportModelProperty); } set { SetValue(ReportModelProperty, value); } }

        /// <summary>
        /// Callers pass null because the query comes from the wizard, not from the argument.
        /// Nothing is added when the connection is missing or fails to open, when the dialog result
        /// is not OK, or when the wizard leaves no model.
        /// </summary>
        protected override void AddItem(object item) {
            if(item != null) throw new ArgumentException("Value should be null", "item");
            XtraReportSerializer.OptionalReplaceService<IConnectionProviderService>(DataSource, ReportModel.XRObject.PrintingSystem);
            if(DataSource.Connection == null || !ConnectionHelper.OpenConnection(DataSource.Connection, exceptionHandler, waitFormActivator, null)) return;
            // One DataSourceModel object is used through two interfaces. Its ISqlDataSourceModel
            // view is seeded with the connection name, connection and schema, and its
            // IDataSourceModel view goes to the wizard view model together with the
            // ConfigureQueryPage type.
            IDataSourceModel sqlDataSourceModel = new DataSourceModel();
            ISqlDataSourceModel viewModel = sqlDataSourceModel;
            viewModel.ConnectionName = DataSource.ConnectionName;
            viewModel.DataConnection = DataSource.Connection;
            viewModel.DataSchema = DataSource.DBSchema;
            var model = SqlQueryCollectionUITypeEditorViewModel.Create(ReportModel.ParameterService, sqlDataSourceModel, typeof(ConfigureQueryPage<IDataSourceModel>));
            MessageResult result = MessageResult.None;
            // The result starts as None and only the dialog callback changes it, so any outcome
            // other than OK abandons the add.
            DoWithDataSourceWizardService(dialog => result = dialog.ShowDialog(MessageButton.OKCancel, title, model));
            var actualQuerySettingsModel = model.DataSourceModel;
            if(result != MessageResult.OK || actualQuerySettingsModel == null) return;
            var sqlQuery = actualQuerySettingsModel.Query;
            // The query is renamed before being added so that its name does not clash with the
            // data source's existing queries.
            sqlQuery.Name = DataSource.Queries.GenerateUniqueName(sqlQuery);
            base.AddItem(sqlQuery);
        }

        /// <summary>
        /// Items enter only through AddItem's wizard path, never through CreateItem.
        /// </summary>
        public override object CreateItem() {
            throw new NotSupportedException();
        }

        protected override void OnClosing() {
            base.OnClosing();
            // Only committed changes refresh the report model's data sources and rebuild the SQL
            // data source's result schema. Cancelled edits leave both untouched.
            if(ShouldCommitChanges) {
                ReportModel.UpdateDataSources();
                DataSource.RebuildResultSchema();
            }
        }
    }
}
