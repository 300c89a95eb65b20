/*
 * Eleven exclusive states without [Flags]; Regular is 0 and Design, the last, is 10.
 */
namespace DevExpress.XtraTreeList {
	public enum TreeListState {
		Regular,
		ColumnDragging,
		ColumnSizing,
		ColumnPressed,
		ColumnButtonPressed,
    Editing,
		OuterDragging,
    NodePressed,
    NodeDragging,
    NodeSizing,
	Design,
  }
}
