/*
 * A Windows Forms toolbar button bound to a PrintingSystemCommand, set through Command, the
 * internal constructor, or by parsing ID as an enum member name. Its Visible setter reads the
 * command's visibility flags from the parent PrintPreviewBar's PrintingSystem, sets or clears the
 * Toolbar flag, and writes them back; the getter just returns the base state.
 */
using System.Drawing.Design;
using System.ComponentModel.Design;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Security;
using System.Security.Permissions;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraPrinting.Preview;
using DevExpress.XtraPrinting.Localization;
using DevExpress.Utils;
namespace DevExpress.XtraPrinting.Preview {
	[ToolboxItem(false)]
	public class PrintPreviewBarButton : System.Windows.Forms.ToolBarButton {
		string id = null;
		[
		DefaultValue("None"),
		Description("Gets or sets the string identifier of the PrintPreviewBarButton object."),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public string ID { 
			get { return id; }
			set {
				id = value;
				// For a non-empty ID that names a PrintingSystemCommand member, command follows
				// it; a failed conversion is swallowed and the earlier command stays.
				if(PSNativeMethods.LengthOf(id) != 0) {
					try {
						EnumConverter conv = new EnumConverter(typeof(PrintingSystemCommand));
						command = (PrintingSystemCommand)conv.ConvertFromString(id);
					}
					catch { }
				}
			}
		}
		PrintingSystemCommand command = PrintingSystemCommand.None;
		[Description("Gets or sets the printing system command associated with this toolbar button.")]
		[DefaultValue(PrintingSystemCommand.None)]
		public PrintingSystemCommand Command {
			get { return command; }
			set { command = value; }
		}
		[Description("Gets or sets whether this button is visible in the print preview toolbar.")]
		public new bool Visible {
			get {
				return base.Visible;
			}
			set {
				// Nothing happens when the parent is not a PrintPreviewBar or has no
				// PrintingSystem.
				SynchCommandVisibility(value);
			}
		}
		public PrintPreviewBarButton() : base() {
		}
		void SynchCommandVisibility(bool visible){
			PrintPreviewBar bar = Parent as PrintPreviewBar;
			if(bar != null && bar.PrintingSystem != null) {
				CommandVisibility visibility = bar.PrintingSystem.GetCommandVisibility(command);
				if(visible) {
					visibility |= CommandVisibility.Toolbar;
				} else {
					// Only the Toolbar bit is cleared; the command's other visibility flags are
					// kept.
					visibility &= ~CommandVisibility.Toolbar;
				}
				bar.PrintingSystem.SetCommandVisibility(command, visibility);
			}
		}
		internal PrintPreviewBarButton(PrintingSystemCommand command) {
			this.command = command;
		}
	}
}
