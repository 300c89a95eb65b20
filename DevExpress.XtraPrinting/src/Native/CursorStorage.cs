/*
 * Keeps a static stack of cursors so that each SetCursor is undone by a matching RestoreCursor, in
 * reverse order. Clear drops pending restores.
 */
using System.Windows.Forms;
using System.Collections;

namespace DevExpress.XtraPrinting.Native {
	public class CursorStorage {
		static Stack cursors = new Stack();
		public static void SetCursor(Cursor cursor) {
			cursors.Push(Cursor.Current);
			Cursor.Current = cursor;
		}
		public static void RestoreCursor() {
			Cursor.Current = (Cursor)cursors.Pop();
		}
		public static void Clear() {
			cursors.Clear();
		}
	}
}
