/*
 * Describes the columns of a data source: DataColumnInfo holds the name, caption, type, read-only
 * flag, handle and fixed flag of one column, built from an unbound TreeListColumn, a
 * PropertyDescriptor or a DataColumn. DataColumnInfoCollection keeps these in list order and also
 * in a name table, which OnInsertComplete and OnClear keep in step with the list. Populate clears
 * both and calls the subclass's AddColumnDefinitions. The list variant reads property descriptors
 * and fills itself on first access; the DataView variant reads the table's columns; the unbound
 * variant reads SynchColumns.
 */
using System;
using System.Collections;
using System.ComponentModel;
using DevExpress.XtraTreeList.Columns;
using DATA = System.Data;

namespace DevExpress.XtraTreeList.Data {
	public class DataColumnInfo {
		string columnName;
		string caption;
		bool readOnly, _fixed;
		int handle;
		Type type;
		PropertyDescriptor descriptor;
		/// <summary>
		/// The position of each type must match the numeric value of UnboundType that the unbound
		/// constructor uses as an index.
		/// </summary>
		static Type[] dataTypes = new Type[] { typeof(object), typeof(int), typeof(decimal), typeof(DateTime), typeof(string), typeof(bool) };
		/// <summary>
		/// Unbound columns get handle -1, no descriptor, and are neither read-only nor fixed.
		/// </summary>
		internal DataColumnInfo(TreeListColumn unboundColumn) {
			descriptor = null;
			columnName = unboundColumn.FieldName;
			caption = unboundColumn.Caption;
			readOnly = false;
			_fixed = false;
			handle = -1;
			type = dataTypes[Convert.ToInt32(unboundColumn.UnboundType)];
		}
		/// <summary>
		/// The handle is the descriptor's position in its collection.
		/// </summary>
		internal DataColumnInfo(PropertyDescriptor descriptor, int handle) {
			this.descriptor = descriptor;
			columnName = descriptor.Name;
			caption = descriptor.DisplayName;
			readOnly = descriptor.IsReadOnly;
			this.handle = handle;
			_fixed = true;
			type = descriptor.PropertyType;
		}
		/// <summary>
		/// The handle is the column's Ordinal in its table; no descriptor is kept.
		/// </summary>
		internal DataColumnInfo(DATA.DataColumn dc) {
			columnName = dc.ColumnName;
			caption = dc.Caption;
			readOnly = dc.ReadOnly;
			handle = dc.Ordinal;
			type = dc.DataType;
			_fixed = true;
		}
		public string ColumnName { get { return columnName; } }
		public string Caption { get { return caption; } }
		public bool Fixed { get { return _fixed; } }
		public bool ReadOnly { get { return readOnly; } }
		public int Handle { get { return handle; } }
		public Type Type { get { return type; } }
		public PropertyDescriptor Descriptor { get { return descriptor; } }
	}
	public abstract class DataColumnInfoCollection : CollectionBase {
		Hashtable names;
		TreeListData data;
		public DataColumnInfoCollection(TreeListData data) {
			names = new Hashtable();
			this.data = data;
		}
		public virtual DataColumnInfo this[int index] { 
			get { return (DataColumnInfo)InnerList[index]; }
		}
		/// <summary>
		/// An unknown name yields null, because a Hashtable returns null for a missing key.
		/// </summary>
		public virtual DataColumnInfo this[string name] { 
			get { return (DataColumnInfo)Names[name]; }
		}
		/// <summary>
		/// Returns the column's Handle, not its list position, so an unbound column that exists
		/// still gives -1.
		/// </summary>
		public int IndexOf(string name) {
			DataColumnInfo info = this[name];
			if(info != null) return info.Handle;
			return -1;
		}
		protected override void OnClear() {
			InnerList.Clear();
			Names.Clear();
		}
		public void Populate(IList dataSource) {
			Clear();
			AddColumnDefinitions(dataSource);
		}
		protected abstract void AddColumnDefinitions(IList dataSource);
		public DataColumnInfo GetColumnByID(object columnID) {
			return this[Data.DataHelper.GetColumnNameByColumnID(columnID)];
		}
		/// <summary>
		/// Stored through the indexer, so a duplicate name replaces the earlier entry in the name
		/// table while the list keeps both.
		/// </summary>
		protected override void OnInsertComplete(int index, object value) {
			DataColumnInfo info = (DataColumnInfo)value;
			Names[info.ColumnName] = info;
		}
		protected Hashtable Names { get { return names; } }
		protected TreeListData Data { get { return data; } }
	}
	public class ListDataColumnInfoCollection : DataColumnInfoCollection {
		public ListDataColumnInfoCollection(ListData data) : base(data) {
		}
		public override DataColumnInfo this[int index] { 
			get {
				CheckColumns();
				return base[index];
			}
		}
		public override DataColumnInfo this[string name] { 
			get {
				CheckColumns();
				return base[name];
			}
		}
		/// <summary>
		/// Fills the collection on first access. If the source yields no columns, Count stays 0 and
		/// every later access tries Populate again.
		/// </summary>
		protected void CheckColumns() {
			if(Count == 0)
				Populate(Data.DataList);
		}
		protected override void AddColumnDefinitions(IList dataSource) {
			PropertyDescriptorCollection collection = GetDescriptorCollection(dataSource);
			if(collection == null) return;
			for(int n = 0; n < collection.Count; n++) {
				List.Add(new DataColumnInfo(collection[n], n));
			}
		}
		/// <summary>
		/// An ITypedList supplies its own item properties; any other list is described by the
		/// properties of its first item. An empty list, or an item with no properties, yields null
		/// and so no columns.
		/// </summary>
		PropertyDescriptorCollection GetDescriptorCollection(IList dataSource) {
			if(dataSource is ITypedList)
				return ((ITypedList)dataSource).GetItemProperties(null);
			else {
				if(dataSource.Count > 0) {
					PropertyDescriptorCollection collection = TypeDescriptor.GetProperties(dataSource[0]);
					if(collection == null || collection.Count == 0) return null;
					return collection;
				}
				return null;
			}
		}
		protected new ListData Data { get { return base.Data as ListData; } }
	}
	public class DataViewColumnInfoCollection : DataColumnInfoCollection {
		public DataViewColumnInfoCollection(DataViewData data) : base(data) {
		}
		protected override void AddColumnDefinitions(IList dataSource) {
			// Expects a DataView and adds the columns of its underlying table in table order.
			DATA.DataView dataView = dataSource as DATA.DataView;
			foreach(DATA.DataColumn dataColumn in dataView.Table.Columns) {
				List.Add(new DataColumnInfo(dataColumn));
			}
		}
	}
	public class UnboundDataColumnInfoCollection : DataColumnInfoCollection {
		public UnboundDataColumnInfoCollection(UnboundData data) : base(data) {
		}
		protected override void AddColumnDefinitions(IList dataSource) {
			foreach(TreeListColumn col in Data.SynchColumns) {
				List.Add(new DataColumnInfo(col));
			}
		}
		protected new UnboundData Data { get { return base.Data as UnboundData; } }
	}
}
