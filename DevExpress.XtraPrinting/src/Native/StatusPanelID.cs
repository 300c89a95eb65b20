/*
 * Names the string identifiers of preview status panels; GetAllValues returns all four, with None
 * first.
 */
namespace DevExpress.XtraPrinting.Native {
	public class StatusPanelID {
		public const string 
			None = "None",
			CurrentPageNo = "CurrentPageNo",
			TotalPageNo = "TotalPageNo",
			ZoomFactor = "ZoomFactor";
		public static string[] GetAllValues() {
			return new string[] { None, CurrentPageNo, TotalPageNo, ZoomFactor };
		}
	}
}
