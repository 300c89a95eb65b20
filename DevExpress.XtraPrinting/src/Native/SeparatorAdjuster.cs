/*
 * Adapts the separator adjuster base to two kinds of Windows Forms items. For toolbar buttons, a
 * separator has the Separator style; for menu items, a separator's text is a single hyphen. Both
 * read and set the item's Visible flag.
 */
using System.Windows.Forms;

namespace DevExpress.XtraPrinting.Native {
	public class ToolbarSeparatorAdjuster : SeparatorAdjuster { 
		protected override bool IsSeparator(object item) {
			return ((ToolBarButton)item).Style == ToolBarButtonStyle.Separator;
		}
		protected override bool IsVisible(object item) {
			return ((ToolBarButton)item).Visible;
		}

		protected override void SetVisibility(object item, bool visible) {
			((ToolBarButton)item).Visible = visible;
		}
	
	}

	public class MenuItemSeparatorAdjuster : SeparatorAdjuster { 
		protected override bool IsSeparator(object item) {
			return ((MenuItem)item).Text == "-";
		}
		protected override bool IsVisible(object item) {
			return ((MenuItem)item).Visible;
		}

		protected override void SetVisibility(object item, bool visible) {
			((MenuItem)item).Visible = visible;
		}
	
	}
}
