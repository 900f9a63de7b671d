/*
 * Calls an update action once at construction and again on every change to the observed
 * report-explorer collection. It also calls the action whenever a component added to the
 * collection afterwards raises PropertyChanged. Items present at construction are not subscribed
 * to, so their property changes trigger no update. A removed component is unsubscribed, so its
 * later changes stop triggering updates.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.ComponentModel;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.Xpf.Reports.UserDesigner.ReportExplorer;

namespace DevExpress.Xpf.Reports.UserDesigner.Helpers {
    class FieldListComponentTracker {
        readonly ObservableCollection<IReportExplorerItem> fieldListComponents;
        readonly Action updateAction;
        

        public FieldListComponentTracker(ObservableCollection<IReportExplorerItem> fieldListComponents, Action updateAction) {
            this.fieldListComponents = fieldListComponents;
            this.updateAction = updateAction;
            updateAction();
            fieldListComponents.CollectionChanged += OnCalculatedFieldsCollectionChanged;
        }

        void OnCalculatedFieldsCollectionChanged(object sender, NotifyCollectionChangedEventArgs e) {
            if(e.Action == NotifyCollectionChangedAction.Remove) {
                // The foreach casts each old or new item to XRComponentModelBase and throws for
                // any other type. Reset, Replace and Move actions change no subscriptions, but
                // they still run the update.
                foreach(XRComponentModelBase component in e.OldItems) {
                    component.PropertyChanged -= OnCalculatedFieldPropertyChagned;
                }
            } else if(e.Action == NotifyCollectionChangedAction.Add) {
                foreach(XRComponentModelBase component in e.NewItems) {
                    component.PropertyChanged += OnCalculatedFieldPropertyChagned;
                }
            }
            updateAction();
        }
        void OnCalculatedFieldPropertyChagned(object sender, PropertyChangedEventArgs e) {
            updateAction();
        }
    }
}
