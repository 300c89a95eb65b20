// Stand-in for the suite's common localizer base: one Active localizer per id type, and the default text where it answers nothing.
using System;
using System.ComponentModel;
using System.Reflection;

namespace DevExpress.Utils.Localization {
	public abstract class XtraLocalizer<T> where T : struct, Enum {
		static XtraLocalizer<T> active;
		// The localizer asked first; null means the default texts.
		public static XtraLocalizer<T> Active { get { return active; } set { active = value; } }
		public abstract string Language { get; }
		public abstract string GetLocalizedString(T id);

		// What the controls show: the active localizer's text, or the default where there is none (null); an empty answer is shown empty.
		public static string GetString(T id) {
			string s = active != null ? active.GetLocalizedString(id) : null;
			return s ?? DefaultString(id);
		}

		// The default text: the id's [Description], or else its name.
		static string DefaultString(T id) {
			FieldInfo f = typeof(T).GetField(id.ToString());
			DescriptionAttribute d = f != null ? f.GetCustomAttribute<DescriptionAttribute>() : null;
			return d != null ? d.Description : id.ToString();
		}
	}
}
