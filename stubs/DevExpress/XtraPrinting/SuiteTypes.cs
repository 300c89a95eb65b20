// Stand-in for suite types outside the printing namespaces that 003 names (About box, layout serializer, scroll bars); internal where 003 alone uses them.
using System;
using System.ComponentModel;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.Win32;

namespace DevExpress.Utils {
	/// <summary>
	/// Empty in this stub, so it holds no images, unlike the suite's ImageCollection, which keeps a
	/// list of images for controls to use.
	/// </summary>
	public class ImageCollection { }
}
namespace DevExpress.Utils.Controls { }
namespace DevExpress.Data.Filtering { }
namespace DevExpress.Data.Utils { }
namespace DevExpress.LookAndFeel { }
namespace DevExpress.Utils.About {
	internal enum ProductKind { XtraPrinting }
	internal static class AboutForm {
		public static void Show(Type type, ProductKind kind, int[] ids) {
			MessageBox.Show(type.FullName + " (" + kind + ")", "About");
		}
	}
}
namespace DevExpress.XtraEditors {
	public class HScrollBar : System.Windows.Forms.HScrollBar { }
	public class VScrollBar : System.Windows.Forms.VScrollBar { }
}
namespace DevExpress.Utils.Serializing {
	internal class LayoutAllowEventArgs : EventArgs { }
	internal interface IXtraSerializable {
		void OnStartDeserializing(LayoutAllowEventArgs e);
		void OnEndDeserializing(string restoredVersion);
		void OnStartSerializing();
		void OnEndSerializing();
	}
	[AttributeUsage(AttributeTargets.Property)]
	internal class XtraSerializablePropertyAttribute : Attribute { }
	internal abstract class XtraSerializer {
		public virtual void SerializeObject(object obj, string path, string name) { }
		public virtual void DeserializeObject(object obj, string path, string name) { }
	}
	// Properties marked XtraSerializableProperty, as strings under HKEY_CURRENT_USER\path\name.
	internal class RegistryXtraSerializer : XtraSerializer {
		public override void SerializeObject(object obj, string path, string name) {
			using(RegistryKey key = Registry.CurrentUser.CreateSubKey(path.Trim('\\') + "\\" + name))
				foreach(PropertyInfo p in Marked(obj))
					key.SetValue(p.Name, TypeDescriptor.GetConverter(p.PropertyType).ConvertToInvariantString(p.GetValue(obj, null)));
		}
		public override void DeserializeObject(object obj, string path, string name) {
			using(RegistryKey key = Registry.CurrentUser.OpenSubKey(path.Trim('\\') + "\\" + name)) {
				if(key == null) return;
				foreach(PropertyInfo p in Marked(obj)) {
					string s = key.GetValue(p.Name) as string;
					if(s != null) p.SetValue(obj, TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(s), null);
				}
			}
		}
		static System.Collections.Generic.IEnumerable<PropertyInfo> Marked(object obj) {
			foreach(PropertyInfo p in obj.GetType().GetProperties())
				if(p.IsDefined(typeof(XtraSerializablePropertyAttribute), true)) yield return p;
		}
	}
}
