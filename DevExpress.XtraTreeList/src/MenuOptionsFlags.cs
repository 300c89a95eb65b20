/*
 * Flags enum with two menu options; None clears both and 3 sets both.
 */
using System;
namespace DevExpress.XtraTreeList {
  [Flags]
	public enum MenuOptionsFlags {
    None = 0, 
    EnableColumnMenu = 1,
    EnableFooterMenu = 2,
	}
}
