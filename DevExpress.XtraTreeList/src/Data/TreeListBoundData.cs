/*
 * Builds the node tree of a bound data source from the rows of DataList. Subclasses supply field
 * descriptor lookup, key and parent value reads, and per-column value writes. When both the key
 * and parent fields resolve, rows are linked into parents by matching parent values to key values;
 * otherwise every row becomes a root node.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.XtraTreeList.Columns;

namespace DevExpress.XtraTreeList.Data {
	public abstract class TreeListBoundData : TreeListData {
		protected abstract void SetValueCore(DataColumnInfo info, int nodeID, object listItem, object value);
		protected abstract object GetServiceFieldDescriptor(string fieldName);
		protected abstract object GetKeyValue(int rowIndex, object fieldDescriptor);
		protected abstract object GetParentValue(int rowIndex, object fieldDescriptor);
		public TreeListBoundData(TreeListDataHelper dataHelper) : base(dataHelper) {
		}
		/// <summary>
		/// A reset is an event with index -1 whose manager now holds a list other than DataList.
		/// </summary>
		public override bool CurrencyManagerWasReset(CurrencyManager manager, ItemChangedEventArgs e) {
			if(manager == null) return false;
			return e.Index == -1 && manager.List != DataList;
		}
		public override bool IsValidColumnHandle(int columnHandle) { 
			return columnHandle > -1 && columnHandle < Columns.Count; 
		}
		public override void OnColumnTypeChanged(TreeListColumn column) {
		}
		/// <summary>
		/// Values are matched to Columns by position; a null array or a length mismatch is ignored.
		/// Exceptions are swallowed, so a failure partway leaves the earlier columns already set.
		/// </summary>
		protected override void SetValuesCore(int nodeID, object[] values) { 
			try {
				if(values == null || Columns.Count != values.Length) return;
				object row = GetDataRow(nodeID);
				for(int n = 0; n < Columns.Count; n++) {
					SetValueCore(Columns[n], nodeID, row, values[n]);
				}
			}
			catch {}
		}
		/// <summary>
		/// Nodes are cleared only for a null parent, but every row is rebuilt either way.
		/// </summary>
		public override void CreateNodes(TreeListNode parent) {
			if(parent == null) DataHelper.ClearNodes();
			CreateAllNodes();
		}
		/// <summary>
		/// One pass creates each row's node under its parent if that parent's key has already been
		/// seen, or as a root kept in wait. A second pass, in reverse, moves waiting nodes whose
		/// parent appeared later. Rows 0 (key 2, parent 1) and 1 (key 1, parent 0) both start as
		/// roots, then row 0 moves under row 1. The second pass reads the parent value with
		/// node2.Id as the row index.
		/// </summary>
		protected virtual void CreateAllNodes() {
			object keyFieldDescriptor = GetServiceFieldDescriptor(DataHelper.KeyFieldName);
			object parentFieldDescriptor = GetServiceFieldDescriptor(DataHelper.ParentFieldName);
			if(keyFieldDescriptor == null || parentFieldDescriptor == null) {
				CreateRootNodes();
				return;
			}
			Hashtable keys = new Hashtable();
			ArrayList wait = new ArrayList();
			object key, parentKey;
			TreeListNode node;
			for(int n = 0; n < DataList.Count; n++) {
				key = GetKeyValue(n, keyFieldDescriptor);
				// Rows with a null or empty key get a unique placeholder key that no real key can
				// equal. A duplicate real key makes Hashtable.Add throw.
				if(key == null || key.ToString() == string.Empty) key = new object();
				parentKey = GetParentValue(n, parentFieldDescriptor);
				TreeListNode parentNode = keys[parentKey] as TreeListNode;
				if(parentNode != null)
					node = DataHelper.CreateNode(n, parentNode);
				else {
					node = DataHelper.CreateNode(n, null);
					wait.Add(node);
				}
				keys.Add(key, node);
			}
			for(int n = wait.Count - 1; n >= 0; n--) {
				TreeListNode node2 = wait[n] as TreeListNode;
				TreeListNode parentNode = keys[GetParentValue(node2.Id, parentFieldDescriptor)] as TreeListNode;
				if(parentNode != null)
					DataHelper.MoveNode(node2, parentNode);
			}
		}
		/// <summary>
		/// Without usable key and parent fields the data is shown flat, one root node per row.
		/// </summary>
		protected virtual void CreateRootNodes() {
			for(int n = 0; n < DataList.Count; n++) {
				DataHelper.CreateNode(n, null);
			}
		}
		protected override void OnRemoveNode(TreeListNode node) {
			DataHelper.DeleteNode(node);
		}
		protected override void ClearCore() {
			DataHelper.ClearNodes();
		}
		public override bool IsUnboundMode { get { return false; } }
	}
}
