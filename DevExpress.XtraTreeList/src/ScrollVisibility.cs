/*
 * Three visibility modes; Never is 0 and so is the default value.
 */
namespace DevExpress.XtraTreeList { 
  public enum ScrollVisibility {
    Never, 
    Always,
    Auto
  }
}
