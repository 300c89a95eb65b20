using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Localization;
using DevExpress.XtraGrid.Views.Grid;
using Quanevo.GIS.DevExpressFormControlsChineseLocalizer;
using Xunit;

namespace LocalizerTests {
	public class LocalizerTests {
		// 002's localizers registered as the client does at its start.
		[Fact]
		public void ControlsShowWhat002Answers_AnEmptyAnswerEmpty() {
			Localizer.Active = new EditorLocalization();
			GridLocalizer.Active = new GridLocalization();
			try {
				// The navigator's button hint: 002 answers Button_First.
				Assert.Equal("第一个", new ControlNavigator().Buttons.First.Hint);
				// The grid's group panel caption: 002 answers GridGroupPanelText with an empty string, shown empty.
				var grid = new GridControl { MainView = new GridView() };
				Assert.Equal("", grid.Controls.OfType<Label>().Single().Text);
			} finally {
				Localizer.Active = null;
				GridLocalizer.Active = null;
			}
		}
	}
}
