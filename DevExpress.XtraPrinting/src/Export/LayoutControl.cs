/*
 * Pairs a pixel rectangle with format-specific export data. Both are reached only through
 * ILayoutControl, where bounds can change but the data is read-only.
 */
using System.Drawing;
namespace DevExpress.XtraPrinting.Export {
	public class LayoutControl : ILayoutControl {
		object data;
		Rectangle bounds;
		#region ILayoutControl implementation
		Rectangle ILayoutControl.Bounds { get { return bounds; } set { bounds = value; } }
		object ILayoutControl.Data { get { return data; } }
		#endregion
		public LayoutControl(Rectangle bounds, object data) {
			this.bounds = bounds;
			this.data = data;
		}
	}
}
