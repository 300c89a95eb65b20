/*
 * Flags enum whose fifteen non-None members are distinct powers of two from 1 to 16384, combined
 * with bitwise OR and tested with AND.
 */
using System;

namespace DevExpress.XtraTreeList { 
  [Flags]
  public enum ViewOptionsFlags {
    None = 0,
    AutoCalcPreviewLineCount = 1,
    AutoWidth = 2,
    ShowButtons = 4,
    ShowColumns = 8,
    ShowSummaryFooter = 16,
    ShowRowFooterSummary = 32,
    ShowHorzLines = 64,
    ShowIndicator = 128,
    ShowPreview = 256,
    ShowRoot = 512,
    ShowVertLines = 1024,
    ShowIndentAsRowStyle = 2048,
    ShowFocusedFrame = 4096,
    EnableAppearanceOddRow = 8192,
    EnableAppearanceEvenRow = 16384,
  }
}
