/*
 * Supplies tree list UI strings from the .resources named
 * "DevExpress.XtraTreeList.LocalizationRes" in the assembly of the runtime type. Keys take the
 * form "TreeListStringId.<enum member name>", and the language it reports is the current UI
 * culture's name.
 */
using System.Resources;
using DevExpress.XtraTreeList.Localization;
#region #srclocalizer
namespace DevExpress.XtraTreeList.Localization {
	public class TreeListResLocalizer : TreeListLocalizer {
		ResourceManager manager = null;
		public TreeListResLocalizer() : base() {
			CreateResourceManager();
		}
		protected virtual void CreateResourceManager() {
			// Calling this again frees the cached resource sets of the previous manager before
			// replacing it.
			if(manager != null) {
				manager.ReleaseAllResources();
			}
			manager = new System.Resources.ResourceManager("DevExpress.XtraTreeList.LocalizationRes",
				GetType().Assembly);
		}
		protected virtual ResourceManager Manager {
			get { return manager; }
		}
		public override string Language {
			get { return System.Globalization.CultureInfo.CurrentUICulture.Name; }
		}
		public override string GetLocalizedString(TreeListStringId id) {
			string res = "TreeListStringId." + id.ToString();
			string result = Manager.GetString(res);
			// A key with no resource yields an empty string instead of null.
			if(result == null) result = string.Empty;
			return result;
		}
	}
}
#endregion #srclocalizer
