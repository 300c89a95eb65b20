/*
 * Declares one method taking a bool flag, a read-only Size and a read-write AutoApply switch.
 */
using DevExpress.XtraTreeList;
using System.ComponentModel.Design;
using System.Drawing;

namespace DevExpress.XtraTreeList.Design {
	public interface IPrintDesigner {
		void ApplyOptions(bool setOptions);
		Size UserControlSize { get; }
		bool AutoApply { get; set; }
	}
}
