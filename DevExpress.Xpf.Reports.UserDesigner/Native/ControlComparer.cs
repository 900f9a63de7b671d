/*
 * Orders report controls by tab order, leaving the comparison entirely to the first control's
 * CompareTabOrder.
 */
using System.Collections.Generic;
using DevExpress.XtraReports.UI;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
	public class ControlComparer : IComparer<XRControl> {
		public int Compare(XRControl x, XRControl y) {
			return x.CompareTabOrder(y);
		}
	}
}
