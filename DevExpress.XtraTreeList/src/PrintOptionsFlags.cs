/*
 * Flags enum whose fourteen non-None members are distinct powers of two from 1 to 8192, so any set
 * of them combines with bitwise OR.
 */
using System;
namespace DevExpress.XtraTreeList {
  [Flags]
	public enum PrintOptionsFlags {
    None = 0,
    PrintAllNodes = 1,
    PrintPageHeader = 2,
    PrintReportFooter = 4,
    PrintTree = 8,
    PrintTreeButtons = 16,
    PrintFilledTreeIndent = 32,
    PrintImages = 64,
    PrintPreview = 128,
    PrintRowFooterSummary = 256,
    PrintHorzLines = 512,
    PrintVertLines = 1024,
    AutoWidth = 2048,
    AutoRowHeight = 4096,
		UsePrintStyles = 8192,
	}
}
