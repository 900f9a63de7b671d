/*
 * A scroll viewer whose horizontal scroll bar is mirrored when the bar's flow direction is not
 * left-to-right. After the template is applied, PART_HorizontalScrollBar gets a centered transform
 * origin. It also gets a one-way binding from its own FlowDirection to its RenderTransform through
 * the nested converter. A template without that part is left unchanged.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media;
using System.Windows.Data;
using DevExpress.Mvvm.UI.Native;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
    public class XRScrollViewer : ScrollViewer {
        class FlowDirectionToRenderTransformConverter : IValueConverter {
            object IValueConverter.ConvertBack(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) { throw new NotSupportedException(); }
            public object Convert(object value, Type targetType, object parameter, System.Globalization.CultureInfo culture) {
                var direction = value as FlowDirection?;
                // RightToLeft yields ScaleTransform(-1, 1), which flips the bar horizontally.
                // LeftToRight, or any value that is not a FlowDirection, yields null, so no
                // transform is applied.
                return direction != null && direction.Value != FlowDirection.LeftToRight ? new ScaleTransform(-1.0, 1.0) : null;
            }
        }
        public override void OnApplyTemplate() {
            base.OnApplyTemplate();
            var scrollBar = GetTemplateChild("PART_HorizontalScrollBar") as ScrollBar;
            if(scrollBar == null)
                return;
            // With the default origin of (0, 0), a scale of -1 on X would draw the bar to the left
            // of its own bounds. Centering the origin mirrors the bar in place.
            scrollBar.RenderTransformOrigin = new Point(0.5, 0.5);
            scrollBar.SetBinding(RenderTransformProperty, new Binding { Path = new PropertyPath(FrameworkElement.FlowDirectionProperty), Source = scrollBar, Mode = BindingMode.OneWay, Converter = new FlowDirectionToRenderTransformConverter() });
        }
    }
}
