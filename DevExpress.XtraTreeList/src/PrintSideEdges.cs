/*
 * Internal enum of four edge sets, from All (0) to TopBottom (3).
 */
namespace DevExpress.XtraTreeList { 
  internal enum PrintSideEdges {
    All,
    WithoutRight,
    WithoutLeft,
    TopBottom,
	}
}
