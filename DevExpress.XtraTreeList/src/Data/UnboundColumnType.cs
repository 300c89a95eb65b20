/*
 * Lists six value kinds with no explicit numbers, so Object is 0 and Boolean is 5.
 */
using System;
using DevExpress.XtraTreeList;

namespace DevExpress.XtraTreeList.Data {
	public enum UnboundColumnType {
		Object, Integer, Decimal, DateTime, String, Boolean
	}
}
