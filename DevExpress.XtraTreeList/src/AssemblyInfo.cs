using System.Reflection;
using System.Resources;

// General Information about an assembly is controlled through the following 
// set of attributes. Change these attribute values to modify the information
// associated with an assembly.

[assembly: AssemblyVersion("1.9.1")]

namespace DevExpress.XtraTreeList {
	class AssemblyInfo {
		public const string SRAssemblyUtils = "DevExpress.Utils3";
		public const string SRAssemblyNavBar = "DevExpress.XtraNavBar3";
		public const string SRAssemblyEditors = "DevExpress.XtraEditors3";
		public const string SRAssemblyEditorsDesign = "DevExpress.XtraEditors3.Design";
		public const string SRAssemblyTreeListDesign = "DevExpress.XtraTreeList3.Design";
		public const string SRAssemblyTreeList = "DevExpress.XtraTreeList3";
	}
}
