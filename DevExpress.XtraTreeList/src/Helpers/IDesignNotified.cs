/*
 * Declares callbacks for a selection change and for mouse down, move, up, enter and leave; only
 * the down, move and up callbacks receive MouseEventArgs.
 */
using System.Windows.Forms;
using System.ComponentModel.Design;

namespace DevExpress.XtraTreeList.Helpers {
	public interface IDesignNotified {
		void OnSelectionChanged(ISelectionService selService);
		void OnMouseDown(MouseEventArgs e);
		void OnMouseMove(MouseEventArgs e);
		void OnMouseUp(MouseEventArgs e);
		void OnMouseEnter();
		void OnMouseLeave();
	}
}
