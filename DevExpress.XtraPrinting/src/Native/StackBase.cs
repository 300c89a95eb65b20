/*
 * A last-in, first-out stack of objects kept in an ArrayList whose end is the top: Push appends,
 * Peek reads the last element, and Pop reads it and then removes it.
 */
using System.Collections;
namespace DevExpress.XtraPrinting.Native
{
	internal class StackBase {
		protected ArrayList list = new ArrayList();
		public StackBase() {
		}
		public int Count {
			get { return list.Count; }
		}
		public bool IsEmpty { 
			get { return Count == 0; }
		}
		protected int LastIndex { 
			get { return list.Count - 1; }
		}
		/// <summary>
		/// On an empty stack LastIndex is -1 and the ArrayList indexer throws, so check IsEmpty
		/// before Peek or Pop.
		/// </summary>
		public object Peek() {
			return list[LastIndex];
		}
		public object Pop() {
			object obj = Peek();
			list.RemoveAt(LastIndex);
			return obj;
		}
		public void Push(object obj) {
			list.Add(obj);
		}
		public void Clear() {
			list.Clear();
		}
	}
}
