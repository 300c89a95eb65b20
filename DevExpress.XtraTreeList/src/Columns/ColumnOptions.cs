/*
 * Defines a [Flags] enum of column options in which every member except None is a distinct power
 * of two, so options combine with bitwise OR and are tested with AND.
 */
using System;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraTreeList;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.XtraTreeList.Data;
using DevExpress.XtraTreeList.Nodes.Operations;

namespace DevExpress.XtraTreeList.Columns {
  [Flags]
  public enum ColumnOptions {
    None = 0,
    CanMoved = 1,
    CanResized = 2,
    CanSorted = 4,
    ReadOnly = 8,
    FixedWidth = 16,
    CanFocused = 32,
    ShowInCustomizationForm = 64,
    CanMovedToCustomizationForm = 128,
    /// <summary>
    /// NonEditable is the highest bit, so all nine flags together equal 511.
    /// </summary>
    NonEditable = 256
  }
}
