/*
 * Event arguments that pair a node with the inherited Cancel flag, plus a matching handler
 * delegate.
 */
using System.ComponentModel;
namespace DevExpress.XtraTreeList { 
  public class ValidateNodeEventArgs : CancelEventArgs {
		/// <summary>
		/// Passing false to the base constructor means Cancel starts unset until a handler sets it.
		/// </summary>
		public ValidateNodeEventArgs(TreeListNode node) : base(false) {
			this.node = node;
		}
    public TreeListNode Node { get { return node; } }
		TreeListNode node;
	}
  public delegate void ValidateNodeEventHandler(object sender, ValidateNodeEventArgs e);
}
