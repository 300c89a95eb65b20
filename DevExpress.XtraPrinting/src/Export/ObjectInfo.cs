/*
 * Records an object's place in a grid as a starting row and column plus row and column spans. The
 * values are set once in the constructor and are read-only after that.
 */
using System;
using System.Web.UI;

namespace DevExpress.XtraPrinting.Export{ 
	public class ObjectInfo {
		int rowIndex = 0;
		int colIndex = 0;
		int rowSpan = 0;
		int colSpan = 0;
		Object obj = null;
		public ObjectInfo(int rowIndex, int colIndex, int rowSpan, int colSpan, Object obj) {
			this.rowIndex = rowIndex;
			this.colIndex = colIndex;
			this.rowSpan = rowSpan;
			this.colSpan = colSpan;
			this.obj = obj;
		}
		public int RowIndex { get { return rowIndex; } }
		public int ColIndex { get { return colIndex; } }
		public int RowSpan { get { return rowSpan; } }
		public int ColSpan { get { return colSpan; } }
		public Object Object { get { return obj; } }
	}
}
