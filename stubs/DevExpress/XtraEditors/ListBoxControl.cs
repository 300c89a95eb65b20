// Stand-in for DevExpress.XtraEditors.ListBoxControl: a ListBox with an Appearance object.
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class ListBoxControl : ListBox, System.ComponentModel.ISupportInitialize
    {
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }
        public ListBoxControl()
        {
            Appearance.Changed += (s, e) => { if (Appearance.Options.UseFont && Appearance.Font != null) Font = Appearance.Font; };
        }

        public AppearanceObject Appearance { get; } = new AppearanceObject();

        /// <summary>With no data source (items added one by one), the selected item itself.</summary>
        public new object SelectedValue => DataSource == null ? SelectedItem : base.SelectedValue;
    }
}
