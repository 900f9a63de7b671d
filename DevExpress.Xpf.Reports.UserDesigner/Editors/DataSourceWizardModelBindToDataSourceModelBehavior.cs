/*
 * Mirrors a wizard control's Model into the bindable DataSourceModel dependency property. On
 * attach, the behavior subscribes to changes of the control's Model through a
 * DependencyPropertyDescriptor, and each change copies the new value into DataSourceModel.
 * Detaching removes that subscription. Nothing is copied when the behavior attaches, so a Model
 * set beforehand reaches DataSourceModel only after it changes again.
 */
using System;
using System.ComponentModel;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.DataAccess.DataSourceWizard;
using DevExpress.Mvvm.UI.Native;

namespace DevExpress.Xpf.Reports.UserDesigner.Editors {
    public class DataSourceWizardModelBindToDataSourceModelBehavior : Behavior<DataSourceWizardControl> {
        static readonly DependencyPropertyDescriptor ModelPropertyDescriptor = DependencyPropertyDescriptor.FromProperty(DataSourceWizardControl.ModelProperty, typeof(DevExpress.Xpf.DataAccess.DataSourceWizard.DataSourceWizardControl));
        public static readonly System.Windows.DependencyProperty DataSourceModelProperty;
        static DataSourceWizardModelBindToDataSourceModelBehavior() {
            DependencyPropertyRegistrator<DataSourceWizardModelBindToDataSourceModelBehavior>.New()
                .Register(d => d.DataSourceModel, out DataSourceModelProperty, null);
        }
        public DataSourceWizardModelBase DataSourceModel { get { return (DataSourceWizardModelBase)GetValue(DataSourceModelProperty); } set { SetValue(DataSourceModelProperty, value); } }
        protected override void OnAttached() {
            base.OnAttached();
            ModelPropertyDescriptor.AddValueChanged(AssociatedObject, ModelValueChanged);
        }
        protected override void OnDetaching() {
            base.OnDetaching();
            // The subscription stays in place until RemoveValueChanged is called with the same
            // object and handler, so this call must be kept paired with the one in OnAttached.
            ModelPropertyDescriptor.RemoveValueChanged(AssociatedObject, ModelValueChanged);
        }
        void ModelValueChanged(object sender, EventArgs e) {
            DataSourceModel = AssociatedObject.Model;
        }
    }
}
