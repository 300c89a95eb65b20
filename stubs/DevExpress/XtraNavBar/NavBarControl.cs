// Stand-in for DevExpress.XtraNavBar (NavBarControl, NavBarGroup, NavBarGroupControlContainer): a panel showing the active group's container.
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraNavBar
{
    public enum NavBarGroupStyle { ControlContainer }

    public class NavBarGroupControlContainer : Panel { }

    public class NavBarGroup : Component
    {
        public string Name { get; set; } = "";
        public string Caption { get; set; } = "";
        public bool Expanded { get; set; }
        public int GroupClientHeight { get; set; }
        public NavBarGroupStyle GroupStyle { get; set; }
        public NavBarGroupControlContainer ControlContainer { get; set; }
    }

    public class NavGroupCollection : CollectionBase
    {
        public NavBarGroup this[int index] => (NavBarGroup)List[index];
        public void AddRange(NavBarGroup[] groups) { foreach (var g in groups) List.Add(g); }
    }

    public class NavBarControl : Panel, ISupportInitialize
    {
        NavBarGroup activeGroup;
        public void BeginInit() { }
        // The designer sets ActiveGroup before the groups, their captions and containers exist: show it again once they do.
        public void EndInit() { ActiveGroup = ActiveGroup; }
        readonly Label caption = new Label { Dock = DockStyle.Top, Height = 22, TextAlign = System.Drawing.ContentAlignment.MiddleLeft, Padding = new Padding(4, 0, 0, 0),
            BackColor = System.Drawing.SystemColors.ActiveCaption, ForeColor = System.Drawing.SystemColors.ActiveCaptionText };

        public NavBarControl() { Controls.Add(caption); caption.Font = new System.Drawing.Font(caption.Font, System.Drawing.FontStyle.Bold); }

        /// <summary>
        /// Only the active group's caption and container are shown, with no header to switch groups
        /// and Expanded ignored; DevExpress lists every group's header.
        /// </summary>
        public NavGroupCollection Groups { get; } = new NavGroupCollection();

        /// <summary>The group whose caption and control container are shown.</summary>
        public NavBarGroup ActiveGroup
        {
            get => activeGroup ?? (Groups.Count > 0 ? Groups[0] : null);
            set
            {
                activeGroup = value;
                caption.Text = value?.Caption ?? "";
                foreach (NavBarGroup g in Groups)
                    if (g.ControlContainer != null) { g.ControlContainer.Visible = g == value; g.ControlContainer.Dock = DockStyle.Fill; }
                caption.SendToBack();
            }
        }
    }
}
