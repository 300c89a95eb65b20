/*
 * Declares eleven draw methods, each taking a custom-draw event arguments object. The select-image
 * and state-image methods share CustomDrawNodeImagesEventArgs, while DrawFooterBackGround takes
 * the plain CustomDrawEventArgs.
 */
using System.Windows.Forms;

namespace DevExpress.XtraTreeList.Painter {
	public interface ITreeListPaintHelper {
		void DrawOpenCloseButton(CustomDrawNodeButtonEventArgs e);
		void DrawColumn(CustomDrawColumnHeaderEventArgs e);
		void DrawNodePreview(CustomDrawNodePreviewEventArgs e);
		void DrawNodeSelectImage(CustomDrawNodeImagesEventArgs e);
		void DrawNodeStateImage(CustomDrawNodeImagesEventArgs e);
		void DrawIndicator(CustomDrawNodeIndicatorEventArgs e);
		void DrawFooterBackGround(CustomDrawEventArgs e);
		void DrawRowFooterCell(CustomDrawRowFooterCellEventArgs e);
		void DrawFooterCell(CustomDrawFooterCellEventArgs e);
		void DrawNodeCell(CustomDrawNodeCellEventArgs e);
		void DrawEmptyArea(CustomDrawEmptyAreaEventArgs e);
	}
}
