using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using DevExpress.Persistent.Validation;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.Web;

namespace DevExpress.ExpressApp.Validation.Web {
    /// <summary>
    /// Adds the client-side checks of the registered rules: to a list view's grid through
    /// InplaceValidationHelperWeb, and to each editor of a detail view once its control exists.
    /// </summary>
    public class InplaceEditorsValidationControllerWeb : ObjectViewController<ObjectView, Object> {
        private const String ValidationOnInitScript = "function(s, e) { ApplyValidationCssClass(s, true); }";
        private InplaceValidationHelperWeb helper;

        private IList<IRule> GetRules(String fieldName) {
            return Validator.Rules.Where(rule => rule.TargetType.IsAssignableFrom(View.ObjectType) && rule.UsedProperties.Contains(fieldName)).ToList();
        }
        private Type GetMemberType(String fieldName) {
            PropertyInfo property = View.ObjectType.GetProperty(fieldName);
            return property != null ? property.PropertyType : null;
        }
        private void helper_GetRuleList(object sender, GetRuleListEventArgs e) {
            IList<IRule> rules = GetRules(e.FieldName);
            if(rules.Count > 0) {
                e.RulesList = rules;
            }
        }
        private void helper_GetMemberType(object sender, GetMemberTypeEventArgs e) {
            e.MemberType = GetMemberType(e.FieldName);
        }
        private void propertyEditor_ControlCreated(object sender, EventArgs e) {
            ASPxPropertyEditor propertyEditor = (ASPxPropertyEditor)sender;
            ASPxEdit editor = propertyEditor.Editor as ASPxEdit;
            IList<IRule> rules = GetRules(propertyEditor.Id);
            if(editor != null && rules.Count > 0) {
                InplaceValidationHelperWeb.ApplyEditorValidationSettings(editor, rules, View.CurrentObject, GetMemberType(propertyEditor.Id), ValidationOnInitScript);
            }
        }
        protected override void OnActivated() {
            base.OnActivated();
            if(View is ListView && ((ListView)View).Editor is ASPxGridListEditor) {
                ASPxGridView grid = ((ASPxGridListEditor)((ListView)View).Editor).Grid;
                helper = new InplaceValidationHelperWeb();
                helper.GetRuleList += helper_GetRuleList;
                helper.GetMemberType += helper_GetMemberType;
                helper.Attach(grid, grid.SettingsEditing.Mode == GridViewEditingMode.Batch, propertyEditor_ControlCreated);
            }
            else if(View is DetailView) {
                foreach(ASPxPropertyEditor propertyEditor in ((DetailView)View).GetItems<ASPxPropertyEditor>()) {
                    propertyEditor.ControlCreated += propertyEditor_ControlCreated;
                }
            }
        }
        protected override void OnDeactivated() {
            if(helper != null) {
                helper.Detach();
                helper = null;
            }
            else if(View is DetailView) {
                foreach(ASPxPropertyEditor propertyEditor in ((DetailView)View).GetItems<ASPxPropertyEditor>()) {
                    propertyEditor.ControlCreated -= propertyEditor_ControlCreated;
                }
            }
            base.OnDeactivated();
        }
    }
}
