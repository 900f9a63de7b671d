/*
 * Tests four report-designer helpers: ControlComparer sorting by TabIndex,
 * FieldListComponentTracker counting updates, the shared NativeImageFactory choosing a renderer,
 * and FormatStringValidationBehavior judging format strings on a BaseEdit.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Reports.UserDesigner.Helpers;
using DevExpress.Xpf.Reports.UserDesigner.Native;
using DevExpress.Xpf.Reports.UserDesigner.ReportExplorer;
using DevExpress.Xpf.Reports.UserDesigner.ReportModel;
using DevExpress.XtraReports.UI;
using Xunit;

namespace ReportsUserDesigner.Tests {
    public class ReportsUserDesignerTests {
        /// <summary>
        /// Lets a test raise a Name change on a component at will.
        /// </summary>
        class FieldModel : XRComponentModelBase {
            public void Rename() { RaisePropertyChanged("Name"); }
        }
        class Renderer : INativeRenderer2 { }

        [Fact]
        public void ControlComparerOrdersByTabOrder() {
            var controls = new List<XRControl> { new XRControl { TabIndex = 2 }, new XRChart { TabIndex = 0 }, new XRControl { TabIndex = 1 } };
            // The XRChart with TabIndex 0 comes first, so derived controls sort by the same key.
            controls.Sort(new ControlComparer());
            Assert.Equal(new[] { 0, 1, 2 }, controls.Select(x => x.TabIndex));
        }

        [Fact]
        public void FieldListComponentTrackerUpdatesOnAddRemoveAndPropertyChange() {
            var before = new FieldModel();
            var added = new FieldModel();
            var components = new ObservableCollection<IReportExplorerItem> { before };
            int updates = 0;
            // The tracker calls the action once on creation; as traced below, renaming an item
            // present then adds nothing, while a later-added item counts on add, on rename and on
            // removal, and its renames after removal no longer count.
            new FieldListComponentTracker(components, () => updates++);
            Assert.Equal(1, updates);
            before.Rename();
            Assert.Equal(1, updates);
            components.Add(added);
            Assert.Equal(2, updates);
            added.Rename();
            Assert.Equal(3, updates);
            components.Remove(added);
            Assert.Equal(4, updates);
            added.Rename();
            Assert.Equal(4, updates);
        }

        [Fact]
        public void NativeImageFactoryUsesTheRendererFactoryWhenSet() {
            var renderer = new Renderer();
            NativeImageFactory.Instance.SetNativeRendererFactory(() => renderer);
            Assert.Same(renderer, NativeImageFactory.Instance.Create().Renderer);
            // Instance is shared state; with the factory reset to null, Create falls back to the
            // renderer NativeImage makes itself.
            NativeImageFactory.Instance.SetNativeRendererFactory(null);
            var image = NativeImageFactory.Instance.Create();
            Assert.NotNull(image.Renderer);
            Assert.NotSame(renderer, image.Renderer);
        }

        [Fact]
        public void FormatStringValidationBehaviorRefusesPlaceholdersBeyondTheFirst() {
            var edit = new BaseEdit();
            new FormatStringValidationBehavior().Attach(edit);
            edit.EditValue = "{0:N2}";
            Assert.True(edit.DoValidate());
            edit.EditValue = "";
            Assert.True(edit.DoValidate());
            edit.EditValue = "{1}";
            Assert.False(edit.DoValidate());
            // "{1}" with one argument fails in string.Format, and the error the behaviour records
            // is that exception's message.
            var expected = Assert.Throws<FormatException>(() => string.Format("{1}", string.Empty)).Message;
            Assert.Equal(expected, edit.ValidationError);
        }
    }
}
