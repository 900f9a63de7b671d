using System;
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using DevExpress.Persistent.Validation;

[assembly: WebResource(DevExpress.ExpressApp.Validation.Web.ValidationScriptGenerator.ClientScriptResourceName, "application/x-javascript")]

namespace DevExpress.ExpressApp.Validation.Web {
    /// <summary>
    /// Turns rules into client script. A rule's script adds its check to the clientSideValidator that the
    /// generated handlers create (see Resources\ClientSideValidation.js); rules of other kinds yield no script.
    /// </summary>
    public static class ValidationScriptGenerator {
        public const String ClientScriptResourceName = "DevExpress.ExpressApp.Validation.Web.Resources.ClientSideValidation.js";
        private static readonly Dictionary<String, String> errorImageUrls = new Dictionary<String, String>() {
            { "Error", "Images/Validation_Error.png" }
        };

        public static String GetRuleValidationScript(IRule rule, Object currentObject, Type memberType) {
            RuleRequiredField requiredField = rule as RuleRequiredField;
            // With a current object, only rules for its type apply.
            if(requiredField == null || (currentObject != null && !rule.TargetType.IsInstanceOfType(currentObject))) {
                return "";
            }
            String check = memberType == typeof(String)
                ? "value !== null && value !== undefined && String(value).trim() !== \"\""
                : "value !== null && value !== undefined && value !== \"\"";
            return String.Format("clientSideValidator.AddRule(function(value) {{ return {0}; }}, \"{1}\", \"Error\");",
                check, HttpUtility.JavaScriptStringEncode(requiredField.ErrorMessage));
        }
        public static String DefineErrorImageUrls(String format) {
            String script = "";
            foreach(KeyValuePair<String, String> image in errorImageUrls) {
                script += String.Format(format, image.Key, HttpUtility.JavaScriptStringEncode(image.Value));
            }
            return script;
        }
    }
}
