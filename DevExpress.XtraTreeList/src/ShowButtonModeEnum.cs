/*
 * Four button display modes; ShowAlways is 0 and so is the default.
 */
namespace DevExpress.XtraTreeList { 
  public enum ShowButtonModeEnum {
    ShowAlways, ShowForFocusedRow, ShowForFocusedCell, ShowOnlyInEditor,
  }
}
