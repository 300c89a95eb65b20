/*
 * Declares three void event delegates, each taking a sender and its own event arguments type.
 */
namespace DevExpress.XtraTreeList {
	public delegate void NodeChangedEventHandler(object sender, NodeChangedEventArgs e);
 	public delegate void NodeClickEventHandler(object sender, NodeClickEventArgs e);
	public delegate void NodeEventHandler(object sender, NodeEventArgs e);
}
