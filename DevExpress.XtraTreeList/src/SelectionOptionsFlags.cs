/*
 * Flags enum of three combinable selection options; setting all three gives 7.
 */
using System;
namespace DevExpress.XtraTreeList { 
  [Flags]
  public enum SelectionOptionsFlags {
		None = 0,
    InvertSelection = 1,
    EnableAppearanceFocusedRow = 2,
    EnableAppearanceFocusedCell = 4,
  }
}
