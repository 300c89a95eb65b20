// Stand-in for the tree list's localizer base (DevExpress.XtraTreeList.Localization.TreeListLocalizer), compiled into 004's assembly beside TreeListStringId, and for the node namespaces 004's usings name.
using DevExpress.Utils.Localization;

namespace DevExpress.XtraTreeList.Localization {
	// Its ids' default text is the id's name.
	public abstract class TreeListLocalizer : XtraLocalizer<TreeListStringId> { }
}
namespace DevExpress.XtraTreeList.Nodes.Operations { }
