// Stand-in for the bars' localizer base (DevExpress.XtraBars.Localization.BarLocalizer), its BarString, and the bar customization page.
using DevExpress.Utils.Localization;

namespace DevExpress.XtraBars.Localization {
	// The ids 002's BarLocalization answers; their default text is the id's name.
	public enum BarString {
		None, AddOrRemoveButtonsMenuCaption, BarCustomizationFormCaption, BarManagerFormCaption, BarPopupMenu_Item_List,
		DockingStyleFade, DockingStyleNone, DockingStyleSide, DockingStyleSlide, DockingStyleWindows, MenuWithCaptionCaption,
		NewBarPopupMenuCaption, RenameBarPopupMenuCaption, ResetBarUserLayout, SaveChangesQuery, Title_Customization, Title_RenameBar
	}

	public abstract class BarLocalizer : XtraLocalizer<BarString> { }
}

namespace DevExpress.XtraBars.Customization {
	// The bar customization page 002's BarCustomization derives from; it holds no controls of its own.
	public class CustomizationControl : System.Windows.Forms.UserControl {
		protected System.ComponentModel.IContainer components;

		protected void InitializeComponent() {
			components = new System.ComponentModel.Container();
		}
	}
}
