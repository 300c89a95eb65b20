/*
 * Declares two void event delegates taking TreeListMenuEventArgs and
 * TreeListMenuItemClickEventArgs respectively.
 */
namespace DevExpress.XtraTreeList {
	public delegate void TreeListMenuEventHandler (object sender, TreeListMenuEventArgs e);
	public delegate void TreeListMenuItemClickEventHandler (object sender, TreeListMenuItemClickEventArgs e);
}
