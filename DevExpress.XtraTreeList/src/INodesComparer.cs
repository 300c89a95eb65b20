/*
 * Extends IComparer with BeforeSort and AfterSort hooks that bracket a sort.
 */
using System.Collections;

namespace DevExpress.XtraTreeList {
	#region sorting
	interface INodesComparer : IComparer { 
		void BeforeSort();
		void AfterSort();
	}
	#endregion
}
