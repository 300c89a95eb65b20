/*
 * Carries one read-only flag, set at construction, exposed as UseNativeFormat for XLS export.
 */
namespace DevExpress.XtraPrinting.Export.XLS {
	public class XlsExportOptions {
		bool useNativeFormat;
		public XlsExportOptions(bool useNativeFormat) {
			this.useNativeFormat = useNativeFormat;
		}
		public bool UseNativeFormat { get { return useNativeFormat; } }
	}
}
