// Stand-in for the validation rules and results of the application framework (DevExpress.Persistent.Validation
// IRule, a required-value rule and the host's registered rules; DevExpress.ExpressApp.Validation.AllContextsView
// ValidationResults), written from the calls the validation module (DevExpress.ExpressApp.Validation.Web) makes.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Persistent.Validation {
    public interface IRule {
        Type TargetType { get; }
        IList<string> UsedProperties { get; }
    }

    // The value of the property must not be empty.
    public class RuleRequiredField : IRule {
        public RuleRequiredField(Type targetType, string propertyName, string errorMessage) {
            TargetType = targetType;
            UsedProperties = new string[] { propertyName };
            ErrorMessage = errorMessage;
        }
        public Type TargetType { get; private set; }
        public IList<string> UsedProperties { get; private set; }
        public string ErrorMessage { get; private set; }
    }

    // The rules the host application has registered.
    public static class Validator {
        public static readonly List<IRule> Rules = new List<IRule>();
    }
}

namespace DevExpress.ExpressApp.Validation.AllContextsView {
    public class ValidationResults : INotifyPropertyChanged {
        private bool highlightErrors;
        public event PropertyChangedEventHandler PropertyChanged;
        public bool HighlightErrors {
            get { return highlightErrors; }
            set {
                highlightErrors = value;
                if(PropertyChanged != null) {
                    PropertyChanged(this, new PropertyChangedEventArgs("HighlightErrors"));
                }
            }
        }
    }
}
