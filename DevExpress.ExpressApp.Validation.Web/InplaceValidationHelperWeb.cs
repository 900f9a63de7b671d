/*
 * Wires client-side validation into an ASPxGridView in one of two ways, chosen when Attach is
 * called. In batch edit mode it raises GetMemberType and GetRuleList for each data column and
 * turns the returned rules into JavaScript. It then installs one BatchEditRowValidating client
 * function that runs every column's script against the grid's validation info. Otherwise it
 * subscribes the caller's handler to ControlCreated of each ASPx property editor found in the
 * column edit templates, and Detach removes those subscriptions. The static
 * ApplyEditorValidationSettings attaches a similar generated Validation handler to a single
 * ASPxEdit.
 */
using System;
using System.Collections.Generic;
using DevExpress.Persistent.Validation;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.Web;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Web.Templates;

namespace DevExpress.ExpressApp.Validation.Web {
    public class InplaceValidationHelperWeb {
        private ASPxGridView grid;
        /// <summary>
        /// Set by Attach; it selects which path ApplyGridValidationSettings takes and whether
        /// Detach has anything to undo.
        /// </summary>
        private bool isBatchEditMode;
        private EventHandler<EventArgs> propertyEditorControlCreatedHandler;

        /// <summary>
        /// Private backing events behind explicit accessors, so only this class can raise them.
        /// </summary>
        private event EventHandler<GetRuleListEventArgs> getRuleList;
        public event EventHandler<GetRuleListEventArgs> GetRuleList {
            add { getRuleList += value; }
            remove { getRuleList -= value; }
        }

        private event EventHandler<GetMemberTypeEventArgs> getMemberType;
        public event EventHandler<GetMemberTypeEventArgs> GetMemberType {
            add { getMemberType += value; }
            remove { getMemberType -= value; }
        }

        /// <summary>
        /// With no subscriber the args keep their null result, which makes the calling loop skip
        /// the column.
        /// </summary>
        private void OnGetRuleList(GetRuleListEventArgs args) {
            if(getRuleList != null) {
                getRuleList(this, args);
            }
        }
        private void OnGetMemberType(GetMemberTypeEventArgs args) {
            if(getMemberType != null) {
                getMemberType(this, args);
            }
        }
        /// <summary>
        /// Uses the grid, mode and handler stored by Attach, so it must run after those fields are
        /// set.
        /// </summary>
        protected void ApplyGridValidationSettings() {
            String gridValidationScript = "";
            // Set in both modes, before any column is examined.
            grid.SettingsEditing.BatchEditSettings.AllowValidationOnEndEdit = true;
            foreach(GridViewDataColumn dataColumn in grid.DataColumns) {
                if(isBatchEditMode) {
                    string fieldName = dataColumn.FieldName;
                    // Both events are raised once per column, type first and then rules, and each
                    // uses fresh args tied to that column's field name.
                    GetMemberTypeEventArgs getTypeArgs = new GetMemberTypeEventArgs(fieldName);
                    OnGetMemberType(getTypeArgs);
                    Type memberType = getTypeArgs.MemberType;

                    GetRuleListEventArgs getRulesListArgs = new GetRuleListEventArgs(fieldName);
                    OnGetRuleList(getRulesListArgs);
                    IList<IRule> rulesList = getRulesListArgs.RulesList;
                    // A column yields a handler only when both answers are present, and only if
                    // its rules produce a non-empty script, as checked below.
                    if(rulesList != null && memberType != null) {
                        String currentValidationScript = "";
                        // Scripts from all of the column's rules are concatenated into one
                        // function body; a null object is passed because no row object exists at
                        // this point.
                        foreach(IRule rule in rulesList) {
                            currentValidationScript += ValidationScriptGenerator.GetRuleValidationScript(rule, null, memberType);
                        }
                        if(!String.IsNullOrEmpty(currentValidationScript)) {
                            // The handler map is declared only once, just before the first column
                            // that produces a script; if no column does, the whole script stays
                            // empty.
                            if(String.IsNullOrEmpty(gridValidationScript)) {
                                gridValidationScript = "var columnsValidationHandlers = { };";
                            }
                            // Doubled braces are literal braces in string.Format. For field "Name"
                            // with rule script S this appends columnsValidationHandlers["Name"] =
                            // function() { S }; followed by a newline.
                            gridValidationScript += string.Format(@"columnsValidationHandlers[""{0}""] = function() {{ {1} }};" + Environment.NewLine, dataColumn.FieldName, currentValidationScript);
                        }
                    }
                }
                else if(dataColumn.EditItemTemplate is EditModeDataItemTemplate) {
                    EditModeDataItemTemplate template = (EditModeDataItemTemplate)dataColumn.EditItemTemplate;
                    if(template.PropertyEditor is ASPxPropertyEditor) {
                        ASPxPropertyEditor editor = (ASPxPropertyEditor)template.PropertyEditor;
                        editor.ControlCreated += propertyEditorControlCreatedHandler;
                    }
                }
            }
            // The client event is assigned only when at least one column produced a handler.
            if(!String.IsNullOrEmpty(gridValidationScript)) {
                // The format pattern refers to clientSideValidator, the variable that the
                // generated function declares before this text is inserted.
                string validationImagesScript = ValidationScriptGenerator.DefineErrorImageUrls("clientSideValidator.SetErrorImageUrl(\"{0}\", \"{1}\");");
                // For each mapped field the function finds the column and reads e.validationInfo
                // at that column's index. It builds a ClientSideValidator from the cell value and
                // the existing error text, then runs the column's rule script. The grid's own
                // isValid is ANDed with the validator result, so an earlier failure is never
                // cleared. On failure it sets a cell error image whose element name includes the
                // current theme, which is read when the script is built.
                String gridScriptOnBatchEditRowValidating = String.Format(@"function(s, e) {{    
                                                                                                 {0};
                                                                                                 for(key in columnsValidationHandlers) {{
                                                                                                     var column = s.GetColumnByField(key);
                                                                                                     if(column) {{
                                                                                                         var columnIndex = column.index;
                                                                                                         var columnValidationInfo = e.validationInfo[columnIndex];
                                                                                                         if(columnValidationInfo) {{
                                                                                                            var editorValue = columnValidationInfo.value;
                                                                                                            var isValid = columnValidationInfo.isValid;
                                                                                                            var errorText = columnValidationInfo.errorText;        
                                                                                                            var clientSideValidator = new ClientSideValidator(editorValue, errorText);  
                                                                                                            {1}
                                                                                                            columnsValidationHandlers[key]();
                                                                                                            clientSideValidator.Validate();
                                                                                                            isValid = isValid && clientSideValidator.GetIsValid();
                                                                                                            columnValidationInfo.isValid = isValid;
                                                                                                            columnValidationInfo.errorText =  clientSideValidator.GetErrorMessage();
                                                                                                            if(!isValid) {{
                                                                                                                 var errorImageUrl = clientSideValidator.GetErrorImageUrl();
                                                                                                                 SetCellErrorImage(s, e.visibleIndex, columnIndex, ""dxGridView_gvCellError_{2}"", errorImageUrl); 
                                                                                                            }}
                                                                                                         }}
                                                                                                     }}
                                                                                                 }}
                                                                                             }}"
                                                                                            , gridValidationScript, validationImagesScript, BaseXafPage.CurrentTheme);
                // Attaches the function to the grid's BatchEditRowValidating client event.
                ClientSideEventsHelper.AssignClientHandlerSafe(grid, "BatchEditRowValidating", gridScriptOnBatchEditRowValidating, "GridBatchEditRowValidatingHandler");
            }
        }

        /// <summary>
        /// Settings are applied at once, so GetRuleList and GetMemberType subscribers must be
        /// attached beforehand. Only the columns present at this moment are processed.
        /// </summary>
        public void Attach(ASPxGridView grid, bool isBatchEditMode, EventHandler<EventArgs> propertyEditorControlCreatedHandler) {
            this.grid = grid;
            this.isBatchEditMode = isBatchEditMode;
            this.propertyEditorControlCreatedHandler = propertyEditorControlCreatedHandler;
            ApplyGridValidationSettings();
        }
        /// <summary>
        /// Mirrors Attach: only the non-batch path subscribed handlers, so nothing is done in batch
        /// mode or before Attach.
        /// </summary>
        public void Detach() {
            if(grid != null && !isBatchEditMode) {
                foreach(GridViewDataColumn column in grid.DataColumns) {
                    if(column.EditItemTemplate is EditModeDataItemTemplate) {
                        EditModeDataItemTemplate template = (EditModeDataItemTemplate)column.EditItemTemplate;
                        // Removes the stored handler from each template's property editor, undoing
                        // the subscriptions added during Attach.
                        template.PropertyEditor.ControlCreated -= propertyEditorControlCreatedHandler;
                    }
                }
            }
        }

        /// <summary>
        /// Works per editor and needs no instance. ruleList must not be null because it is
        /// enumerated, and currentObject is passed through to each rule's script generation.
        /// </summary>
        public static void ApplyEditorValidationSettings(ASPxEdit editor, IList<IRule> ruleList, Object currentObject, Type memberType, String validationOnInitScript) {
            String scriptOnValidation = "";
            ClientSideEventsHelper.AssignClientHandlerSafe(editor, "Init", validationOnInitScript, "Validation_ScriptOnInit");
            // Runs validation whenever the editor loses focus, so rule errors appear before
            // submit.
            ClientSideEventsHelper.AssignClientHandlerSafe(editor, "LostFocus", "function(s, e) { s.Validate(); }", "Validation_ScriptOnLoad");
            editor.ValidationSettings.ErrorDisplayMode = ErrorDisplayMode.ImageWithTooltip;
            foreach(IRule rule in ruleList) {
                scriptOnValidation += ValidationScriptGenerator.GetRuleValidationScript(rule, currentObject, memberType);
            }
            string validationImagesScript = ValidationScriptGenerator.DefineErrorImageUrls("clientSideValidator.SetErrorImageUrl(\"{0}\", \"{1}\");");
            // The generated handler starts with empty error text if the editor already passed its
            // own checks. It then runs the image setup and rule scripts and ANDs the validator
            // result into e.isValid. On failure it replaces e.errorText and sets the error image.
            // ApplyValidationCssClass runs in either case, so the CSS class follows the final
            // state.
            string scriptModel = string.Format(@"function(s, e) {{
                                                                 var editorValue = e.value;
                                                                 var errorText = e.isValid ? """" : e.errorText;
                                                                 var clientSideValidator = new ClientSideValidator(editorValue, errorText);
                                                                 {0}
                                                                 {1}
                                                                 clientSideValidator.Validate();
                                                                 var isValid = clientSideValidator.GetIsValid();
                                                                 e.isValid = e.isValid && isValid;
                                                                 if(!e.isValid) {{                                                                                 
                                                                     e.errorText = clientSideValidator.GetErrorMessage();
                                                                     var errorImageUrl = clientSideValidator.GetErrorImageUrl();
                                                                     SetEditorErrorImage(s, errorImageUrl);
                                                                 }} 
                                                                 ApplyValidationCssClass(s, e.isValid);
                                                             }}", validationImagesScript, scriptOnValidation); 
            ClientSideEventsHelper.AssignClientHandlerSafe(editor, "Validation", scriptModel, "ValidationScript"); 
       }
    }
}
