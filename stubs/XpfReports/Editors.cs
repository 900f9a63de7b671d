// Stand-in for the DevExpress WPF editors (DevExpress.Xpf.Editors, .Xpf.Editors.Validation): BaseEdit with its
// Validate event, and NativeImage with its renderer. BaseEdit is a DependencyObject and NativeImage a plain class,
// so both run without PresentationFramework.
using System.Windows;
using DevExpress.Xpf.Editors.Validation;

namespace DevExpress.Xpf.Editors {
    public class BaseEdit : DependencyObject {
        public object EditValue { get; set; }
        public object ValidationError { get; private set; }
        public event ValidationEventHandler Validate;

        // Raises Validate for the current value; a handler marks it invalid and says why.
        public bool DoValidate() {
            var e = new ValidationEventArgs(EditValue);
            if(Validate != null)
                Validate(this, e);
            ValidationError = e.IsValid ? null : e.ErrorContent;
            return e.IsValid;
        }
    }

    public interface INativeRenderer2 {
    }

    // An image drawn by a renderer; without one it uses its own.
    public class NativeImage {
        class DefaultRenderer : INativeRenderer2 { }
        public INativeRenderer2 Renderer { get; private set; }
        public NativeImage() : this(new DefaultRenderer()) { }
        public NativeImage(INativeRenderer2 renderer) { Renderer = renderer; }
    }
}

namespace DevExpress.Xpf.Editors.Validation {
    public delegate void ValidationEventHandler(object sender, ValidationEventArgs e);

    public class ValidationEventArgs : System.EventArgs {
        public ValidationEventArgs(object value) {
            Value = value;
            IsValid = true;
        }
        public object Value { get; private set; }
        public bool IsValid { get; set; }
        public object ErrorContent { get; set; }
    }
}
