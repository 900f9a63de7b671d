using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Reports.UserDesigner.CollectionEditors {
    /// <summary>
    /// Edits a copy of a collection, one selected item at a time; the copy is written back to the collection
    /// only when the editor closes with its changes committed.
    /// </summary>
    public abstract class SingleSelectionCollectionEditor : Control {
        public static readonly DependencyProperty CollectionProperty = DependencyProperty.Register("Collection", typeof(IList), typeof(SingleSelectionCollectionEditor), new PropertyMetadata(null, (d, e) => ((SingleSelectionCollectionEditor)d).OnCollectionChanged()));
        public static readonly DependencyProperty SelectedItemProperty = DependencyProperty.Register("SelectedItem", typeof(object), typeof(SingleSelectionCollectionEditor), new PropertyMetadata(null));

        readonly ObservableCollection<object> items = new ObservableCollection<object>();
        public IList Collection { get { return (IList)GetValue(CollectionProperty); } set { SetValue(CollectionProperty, value); } }
        public object SelectedItem { get { return GetValue(SelectedItemProperty); } set { SetValue(SelectedItemProperty, value); } }
        public ObservableCollection<object> Items { get { return items; } }
        public bool ShouldCommitChanges { get; private set; }

        void OnCollectionChanged() {
            items.Clear();
            if(Collection != null)
                foreach(var item in Collection)
                    items.Add(item);
        }

        /// <summary>
        /// An editor that cannot create items passes null, and its AddItem makes the item itself.
        /// </summary>
        public void Add() {
            object item;
            try {
                item = CreateItem();
            } catch(NotSupportedException) {
                item = null;
            }
            AddItem(item);
        }
        protected virtual void AddItem(object item) {
            items.Add(item);
            SelectedItem = item;
        }
        public virtual object CreateItem() {
            var list = Collection.GetType().GetInterfaces().First(x => x.IsGenericType && x.GetGenericTypeDefinition() == typeof(IList<>));
            return Activator.CreateInstance(list.GetGenericArguments()[0]);
        }
        public void Close(bool commitChanges) {
            ShouldCommitChanges = commitChanges;
            OnClosing();
        }
        protected virtual void OnClosing() {
            if(!ShouldCommitChanges)
                return;
            Collection.Clear();
            foreach(var item in items)
                Collection.Add(item);
        }
    }
}
