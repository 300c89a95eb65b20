/*
 * Declares an internal void delegate that takes no sender and no arguments.
 */
namespace DevExpress.XtraTreeList.Scrolling {
	internal delegate void ScrollInfoChangedHandler();
}
