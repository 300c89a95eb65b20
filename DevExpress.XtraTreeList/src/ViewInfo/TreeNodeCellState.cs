/*
 * Flags enum of cell states in which Dirty equals 0, so Dirty means no bit is set.
 */
using System;
namespace DevExpress.XtraTreeList.ViewInfo { 
    [Flags]
	public enum TreeNodeCellState {
        Dirty = 0,
        Default = 0x0001,
        Selected = 0x0002,
        Focused= 0x0004,
        FocusedCell = 0X0008,
		Even = 0x10,
		Odd = 0x20, 
	TreeFocused = 0x0100,
        /// <summary>
        /// Equals 0x104 (260), so a test against it needs both bits to be set.
        /// </summary>
        FocusedAndTreeFocused = TreeFocused | Focused
	}
}
