/*
 * Names three menu kinds: User is 0, Summary is 1 and Column is 2.
 */
using System.Drawing.Design;

namespace DevExpress.XtraTreeList.Menu {
	public enum TreeListMenuType { User, Summary, Column }
}
