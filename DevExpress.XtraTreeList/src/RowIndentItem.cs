/*
 * Internal enum of eight indent kinds, with None as the zero default.
 */
using System;
namespace DevExpress.XtraTreeList { 
  internal enum RowIndentItem {
    None, Root, FirstRoot, LastRoot, Parent, Single, NextChild, LastChild
  };
}
