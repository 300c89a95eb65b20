/*
 * Supplies typed collections over ArrayList and CollectionBase for ints, strings, colors and
 * fonts, with lookups used when building export tables.
 */
using System.Collections;
namespace DevExpress.XtraPrinting.Export { 
	public class IntArrayList: ArrayList { 
		public IntArrayList(int capacity): base(capacity){ }
		public IntArrayList(): base(){ }
		
		/// <summary>
		/// This indexer hides the base one. Values added through the untyped Add method are cast on
		/// read, and a non-int throws InvalidCastException.
		/// </summary>
		public new int this[int index] { 
			get { return (int)(base[index]); }
			set { base[index] = value; }
		}
	}
	
	public class StringArrayList : ArrayList {
		public StringArrayList(int capacity) : base(capacity) { }
		public StringArrayList() : base() { }
		public new string this[int index] {
			get { return (string)(base[index]); }
			set { base[index] = value; }
		}
	}
	public class ColorCollection : CollectionBase {
		public ColorCollection()
			: base() {
		}
		public int Add(System.Drawing.Color color) {
			return base.List.Add(color);
		}
		public System.Drawing.Color this[int index] {
			get { return (System.Drawing.Color)base.List[index]; }
			set { base.List[index] = value; }
		}
		public int IndexOf(System.Drawing.Color color) {
			for (int i = 0; i < Count; i++)
				if (this[i].GetHashCode() == color.GetHashCode()) return i;
			return -1;
		}
	}
	public class FontCollection : CollectionBase {
		public FontCollection()
			: base() {
		}
		public int Add(System.Drawing.Font font) {
			return base.List.Add(font);
		}
		public System.Drawing.Font this[int index] {
			get { return (System.Drawing.Font)base.List[index]; }
			set { base.List[index] = value; }
		}
		public int IndexOf(System.Drawing.Font font) {
			for (int i = 0; i < Count; i++)
				if (this[i].Name == font.Name) return i;
			return -1;
		}
	}
}
