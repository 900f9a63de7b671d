/*
 * Event argument classes that carry a grid column's field name to handlers and bring back a
 * result: handlers set RulesList or MemberType, and the code that raised the event reads it
 * afterwards.
 */
using System;
using System.Collections.Generic;
using DevExpress.Persistent.Validation;

namespace DevExpress.ExpressApp.Validation.Web {
    public class GetRuleListEventArgs : EventArgs {
        private String fieldName;
        private IList<IRule> rulesList;

        public GetRuleListEventArgs(String fieldName) {
            this.fieldName = fieldName;
        }
        public String FieldName {
            get { return fieldName; }
        }
        /// <summary>
        /// Stays null unless a handler assigns it, and the grid helper then skips the column.
        /// </summary>
        public IList<IRule> RulesList {
            get { return rulesList; }
            set { rulesList = value; }
        }
    }

    public class GetMemberTypeEventArgs : EventArgs {
        private String fieldName;
        private Type memberType;

        public GetMemberTypeEventArgs(String fieldName) {
            this.fieldName = fieldName;
        }
        public String FieldName {
            get { return fieldName; }
        }
        /// <summary>
        /// Left null when no handler supplies a type, which also makes the grid helper skip the
        /// column.
        /// </summary>
        public Type MemberType {
            get { return memberType; }
            set { memberType = value; }
        }
    }
}
