/*
 * Declares a void event delegate whose handlers receive a sender and a CheckSerializeEventArgs.
 */
using DevExpress.XtraTreeList;

namespace DevExpress.XtraTreeList.Blending {
	public delegate void CheckSerializeEventHandler(object sender, CheckSerializeEventArgs e);
}
