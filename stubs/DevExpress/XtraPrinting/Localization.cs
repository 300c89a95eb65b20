// Stand-in for the printing system's preview localizer (PreviewLocalizer, PreviewStringId), compiled into 003's assembly.
using System;

namespace DevExpress.XtraPrinting.Localization {
	// The ids 003 asks for (first block) and the ids 002's PrintPreviewFormLocalization answers (second block).
	public enum PreviewStringId {
		EMail_From, MenuItem_BackgrColor, MenuItem_Background, MenuItem_CsvDocument, MenuItem_Exit, MenuItem_Export, MenuItem_File,
		MenuItem_GraphicDocument, MenuItem_HtmDocument, MenuItem_MhtDocument, MenuItem_PageSetup, MenuItem_PdfDocument, MenuItem_Print,
		MenuItem_PrintDirect, MenuItem_RtfDocument, MenuItem_Send, MenuItem_TxtDocument, MenuItem_View, MenuItem_ViewStatusbar,
		MenuItem_ViewToolbar, MenuItem_Watermark, MenuItem_XlsDocument, Msg_CreatingDocument, Msg_EmptyDocument, Msg_NeedPrinter,
		Msg_PageMarginsWarning, Msg_WrongPageSettings, Msg_WrongPrinter, PreviewForm_Caption, SB_CurrentPageNo, SB_PageNone,
		SB_TotalPageNo, SB_ZoomFactor, SaveDlg_FilterBmp, SaveDlg_FilterCsv, SaveDlg_FilterEmf, SaveDlg_FilterGif, SaveDlg_FilterHtm,
		SaveDlg_FilterJpeg, SaveDlg_FilterMht, SaveDlg_FilterPdf, SaveDlg_FilterPng, SaveDlg_FilterRtf, SaveDlg_FilterTiff,
		SaveDlg_FilterTxt, SaveDlg_FilterWmf, SaveDlg_FilterXls, SaveDlg_Title, ScrollingInfo_Page, TB_TTip_Backgr, TB_TTip_Close,
		TB_TTip_Customize, TB_TTip_EditPageHF, TB_TTip_Export, TB_TTip_FirstPage, TB_TTip_HandTool, TB_TTip_LastPage, TB_TTip_Magnifier,
		TB_TTip_Map, TB_TTip_MultiplePages, TB_TTip_NextPage, TB_TTip_PageSetup, TB_TTip_PreviousPage, TB_TTip_Print,
		TB_TTip_PrintDirect, TB_TTip_Search, TB_TTip_Send, TB_TTip_Watermark, TB_TTip_Zoom, TB_TTip_ZoomIn, TB_TTip_ZoomOut,

		MenuAddWatermark_Picture, MenuBrick_BringToBack, MenuBrick_BringToFront, MenuBrick_StrecthHorizontally, MenuBrick_StrecthVertically,
		MenuCaptionBackground, MenuCaptionClose, MenuCaptionColor, MenuCaptionExportToGraphic, MenuCaptionExportToHtm, MenuCaptionExportToMht,
		MenuCaptionExportToPdf, MenuCaptionExportToRichText, MenuCaptionExportToRtf, MenuCaptionExportToText, MenuCaptionExportToXls,
		MenuCaptionFile, MenuCaptionPageSetup, MenuCaptionPrint, MenuCaptionPrintDirect, MenuCaptionPrintExport, MenuCaptionSendMail,
		MenuCaptionStatusBar, MenuCaptionToolBar, MenuCaptionView, MenuCaptionWatermarks, MenuImageAlignment_Center, MenuImageAlignment_Left,
		MenuImageAlignment_Right, MenuImageSizeMode_Clip, MenuImageSizeMode_Stretch, MenuImageSizeMode_Zoom, MenuPageAlignment_AlignToBottom,
		MenuPageAlignment_AlignToCenterVertically, MenuPageAlignment_AlignToTop, MenuWatermark_BringToFront, MenuWatermark_Item_Asap,
		MenuWatermark_Item_Confidential, MenuWatermark_Item_Copy, MenuWatermark_Item_DoNotCopy, MenuWatermark_Item_Draft,
		MenuWatermark_Item_Evaluation, MenuWatermark_Item_Original, MenuWatermark_Item_Personal, MenuWatermark_Item_Sample,
		MenuWatermark_Item_TopSecret, MenuWatermark_Item_Urgent, MenuWatermark_SendBackward, Msg_CustomDialogCaption, Msg_DialogBottom,
		Msg_DialogInch, Msg_DialogLeft, Msg_DialogMm, Msg_DialogRight, Msg_DialogTop, Msg_DocCurrentPage, Msg_DocInfoCaption,
		Msg_DocInfoCurPage, Msg_DocInfoPageCount, Msg_DocInfoZoom, Msg_DocNoPage, Msg_FrmCaption, Msg_LeftBottomDZRegionDateTime,
		Msg_LeftBottomDZRegionPage, Msg_LeftBottomDZRegionPageofPages, Msg_LeftBottomDZRegionTime, Msg_LeftBottomDZRegionUser,
		Msg_Print_Image_Bmp, Msg_Print_Image_Emf, Msg_Print_Image_Gif, Msg_Print_Image_Html, Msg_Print_Image_Jpeg, Msg_Print_Image_Mht,
		Msg_Print_Image_Pdf, Msg_Print_Image_Png, Msg_Print_Image_Rft, Msg_Print_Image_Rtf, Msg_Print_Image_Tiff, Msg_Print_Image_Txt,
		Msg_Print_Image_Wmf, Msg_Print_Image_Xls, Msg_Save, PrintDiaForm_RB_All, PrintDiaForm_RB_PageNumbers, Ribbon_Cancel, Ribbon_Help,
		Ribbon_Modify, Ribbon_Ok, StatusBar_MagnificationFormat, StatusBar_TooltipBackground, ToolBar_TooltipCancel, ToolBar_TooltipCustomize,
		ToolBar_TooltipEditHeaderAndFooter, ToolBar_TooltipExport, ToolBar_TooltipFirstPage, ToolBar_TooltipHand, ToolBar_TooltipLastPage,
		ToolBar_TooltipMagnifier, ToolBar_TooltipMap, ToolBar_TooltipMultiplePages, ToolBar_TooltipNextPage, ToolBar_TooltipPageSetup,
		ToolBar_TooltipPreviousPage, ToolBar_TooltipPrint, ToolBar_TooltipPrintDirect, ToolBar_TooltipSearch, ToolBar_TooltipSendMail,
		ToolBar_TooltipWatermarks, ToolBar_TooltipZoom, ToolBar_TooltipZoom_Actions_ZoomIn, ToolBar_TooltipZoom_Actions_ZoomOut
	}

	public abstract class PreviewLocalizer {
		/// <summary>
		/// The field starts null and is only changed through Active, so until a localizer is
		/// assigned GetString gives the texts from DefaultString.
		/// </summary>
		static PreviewLocalizer active;
		// The localizer asked first; null means the default texts.
		public static PreviewLocalizer Active { get { return active; } set { active = value; } }
		public abstract string Language { get; }
		public abstract string GetLocalizedString(PreviewStringId id);

		// The active localizer's text, or the default text where it answers nothing (null).
		public static string GetString(PreviewStringId id) {
			string s = active != null ? active.GetLocalizedString(id) : null;
			return s ?? DefaultString(id);
		}

		public static string DefaultString(PreviewStringId id) {
			switch(id) {
				case PreviewStringId.EMail_From: return "From";
				case PreviewStringId.MenuItem_BackgrColor: return "&Color...";
				case PreviewStringId.MenuItem_Background: return "&Background";
				case PreviewStringId.MenuItem_CsvDocument: return "CSV Document";
				case PreviewStringId.MenuItem_Exit: return "E&xit";
				case PreviewStringId.MenuItem_Export: return "&Export To";
				case PreviewStringId.MenuItem_File: return "&File";
				case PreviewStringId.MenuItem_GraphicDocument: return "Image File";
				case PreviewStringId.MenuItem_HtmDocument: return "HTML Document";
				case PreviewStringId.MenuItem_MhtDocument: return "MHT Document";
				case PreviewStringId.MenuItem_PageSetup: return "Page Set&up...";
				case PreviewStringId.MenuItem_PdfDocument: return "PDF Document";
				case PreviewStringId.MenuItem_Print: return "&Print...";
				case PreviewStringId.MenuItem_PrintDirect: return "P&rint";
				case PreviewStringId.MenuItem_RtfDocument: return "RTF Document";
				case PreviewStringId.MenuItem_Send: return "Sen&d As";
				case PreviewStringId.MenuItem_TxtDocument: return "Text Document";
				case PreviewStringId.MenuItem_View: return "&View";
				case PreviewStringId.MenuItem_ViewStatusbar: return "&Status Bar";
				case PreviewStringId.MenuItem_ViewToolbar: return "&Toolbar";
				case PreviewStringId.MenuItem_Watermark: return "&Watermark...";
				case PreviewStringId.MenuItem_XlsDocument: return "XLS Document";
				case PreviewStringId.Msg_CreatingDocument: return "Creating the document...";
				case PreviewStringId.Msg_EmptyDocument: return "The document does not contain any pages.";
				case PreviewStringId.Msg_NeedPrinter: return "No printers are installed.";
				case PreviewStringId.Msg_PageMarginsWarning: return "One or more margins are set outside the printable area of the page. Continue?";
				case PreviewStringId.Msg_WrongPageSettings: return "The printer does not support the selected paper size. Continue printing?";
				case PreviewStringId.Msg_WrongPrinter: return "The printer name is invalid. Check the printer settings.";
				case PreviewStringId.PreviewForm_Caption: return "Preview";
				case PreviewStringId.SB_CurrentPageNo: return "Current Page No:";
				case PreviewStringId.SB_PageNone: return "none";
				case PreviewStringId.SB_TotalPageNo: return "Total Page No:";
				case PreviewStringId.SB_ZoomFactor: return "Zoom Factor:";
				case PreviewStringId.SaveDlg_FilterBmp: return "BMP Bitmap Format";
				case PreviewStringId.SaveDlg_FilterCsv: return "CSV Document";
				case PreviewStringId.SaveDlg_FilterEmf: return "EMF Enhanced Windows Metafile";
				case PreviewStringId.SaveDlg_FilterGif: return "GIF Graphics Interchange Format";
				case PreviewStringId.SaveDlg_FilterHtm: return "HTML Document";
				case PreviewStringId.SaveDlg_FilterJpeg: return "JPEG File Interchange Format";
				case PreviewStringId.SaveDlg_FilterMht: return "MHT Document";
				case PreviewStringId.SaveDlg_FilterPdf: return "PDF Document";
				case PreviewStringId.SaveDlg_FilterPng: return "PNG Portable Network Graphics Format";
				case PreviewStringId.SaveDlg_FilterRtf: return "Rich Text Document";
				case PreviewStringId.SaveDlg_FilterTiff: return "TIFF Tag Image File Format";
				case PreviewStringId.SaveDlg_FilterTxt: return "Text Document";
				case PreviewStringId.SaveDlg_FilterWmf: return "WMF Windows Metafile";
				case PreviewStringId.SaveDlg_FilterXls: return "Excel Document";
				case PreviewStringId.SaveDlg_Title: return "Save As";
				case PreviewStringId.ScrollingInfo_Page: return "Page";
				case PreviewStringId.TB_TTip_Backgr: return "Background";
				case PreviewStringId.TB_TTip_Close: return "Close Preview";
				case PreviewStringId.TB_TTip_Customize: return "Customize";
				case PreviewStringId.TB_TTip_EditPageHF: return "Header And Footer";
				case PreviewStringId.TB_TTip_Export: return "Export Document...";
				case PreviewStringId.TB_TTip_FirstPage: return "First Page";
				case PreviewStringId.TB_TTip_HandTool: return "Hand Tool";
				case PreviewStringId.TB_TTip_LastPage: return "Last Page";
				case PreviewStringId.TB_TTip_Magnifier: return "Magnifier";
				case PreviewStringId.TB_TTip_Map: return "Document Map";
				case PreviewStringId.TB_TTip_MultiplePages: return "Multiple Pages";
				case PreviewStringId.TB_TTip_NextPage: return "Next Page";
				case PreviewStringId.TB_TTip_PageSetup: return "Page Setup";
				case PreviewStringId.TB_TTip_PreviousPage: return "Previous Page";
				case PreviewStringId.TB_TTip_Print: return "Print";
				case PreviewStringId.TB_TTip_PrintDirect: return "Quick Print";
				case PreviewStringId.TB_TTip_Search: return "Search";
				case PreviewStringId.TB_TTip_Send: return "Send via E-Mail...";
				case PreviewStringId.TB_TTip_Watermark: return "Watermark";
				case PreviewStringId.TB_TTip_Zoom: return "Zoom";
				case PreviewStringId.TB_TTip_ZoomIn: return "Zoom In";
				case PreviewStringId.TB_TTip_ZoomOut: return "Zoom Out";
			}
			// Ids only 002 answers: 003 never asks them; their default is the id's own name.
			return id.ToString();
		}
	}
}
