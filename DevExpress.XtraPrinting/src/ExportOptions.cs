/*
 * Holds three export settings: the HTML character set, whether PDF images are compressed, and
 * whether XLS output uses the native format. The expandable converter and NotifyParentProperty
 * attributes let a property grid show them as a nested group, and edits there refresh the owning
 * property.
 */
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using DevExpress.XtraPrinting.Design;
namespace DevExpress.XtraPrinting {
	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class ExportOptions {
		/// <summary>
		/// These initial values match the DefaultValue attributes below, so a designer treats
		/// values left unchanged as defaults and does not serialize them.
		/// </summary>
		string htmlCharSet = "utf-8";
		bool compressPdfImages = true;
		bool xlsNativeFormat = false;
		[NotifyParentProperty(true)]
		[Category("Behavior")]
		[DefaultValue(false)]
		public bool XlsNativeFormat {
			get { return xlsNativeFormat; }
			set { xlsNativeFormat = value; }
		}
		[NotifyParentProperty(true)]
		[Category("Behavior")]
		[DefaultValue(true)]
		public bool CompressPdfImages {
			get { return compressPdfImages; }
			set { compressPdfImages = value; }
		}
		[NotifyParentProperty(true)]
		[Category("Behavior")]
		[DefaultValue("utf-8")]
		[TypeConverter(typeof(CharSetConverter))]
		public string HtmlCharSet {
			get { return htmlCharSet; }
			set { htmlCharSet = value; }
		}
	}
}
