/*
 * Five border styles; None is 0 and so is the default value.
 */
using System;
namespace DevExpress.XtraTreeList { 
  public enum ViewBorderStyle {
    None, Single, Border3D, Flat, ThinFlat
  }
}
