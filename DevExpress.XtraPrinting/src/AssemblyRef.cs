/*
 * Gathers constants shared by the printing code: the design-time assembly name appended to
 * designer and type-converter type names in attribute strings, two window style flags, property
 * category names, a component name and resource names of check box images.
 */
namespace DevExpress.XtraPrinting {
	using System;
	
	/// <summary>
	/// Contains assembly names of DevExpress components.
	/// </summary>
	internal class AssemblyRef {
		public const string DevExpressXtraPrintingDesign = "DevExpress.XtraPrinting3.Design";
		public AssemblyRef() {
		}
	}

	internal class Win32 {
		public const int
			WS_EX_CLIENTEDGE			= 0x00000200,
			WS_BORDER                   = 0x00800000;
	}

	internal class NativeSR {
		public const string
			CatBehavior = "Behavior",
			CatReportArea = "Report Area",
			CatAppearance = "Appearance",
			CatAction = "Action",
			CatPropertyChanged = "Property Changed",
			CatPageLayout = "Page Layout",
			CatPageHeaderFooter = "PageHeaderFooter",
			CatPrinting = "Printing",

			PrintingSystem = "PrintingSystem",

			CheckFileName = "Images.check.gif",
			CheckGreyFileName = "Images.check_grey.gif",
			UncheckFileName = "Images.uncheck.gif";
	}
}
