// Stand-in for DevExpress.XtraEditors.ControlNavigator: a row of buttons moving the focused record of its NavigatableControl.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors
{
    public enum NavigatorButtonsTextLocation { BeginButton }

    /// <summary>What a navigator moves through: the focused record of a grid.</summary>
    public interface INavigatableControl
    {
        int Position { get; set; }
        int RecordCount { get; }
    }

    public class NavigatorButton
    {
        internal readonly Button Button;
        readonly StringId hintId;
        string hint;
        internal NavigatorButton(string text, StringId hintId) { Button = new Button { Text = text, Width = 28 }; this.hintId = hintId; }
        // Unset, the hint is the active localizer's text for the button.
        public string Hint { get => hint ?? Localizer.GetString(hintId); set => hint = value; }
        public bool Visible { get => Button.Visible; set => Button.Visible = value; }
    }

    public class NavigatorButtons
    {
        public NavigatorButton First { get; } = new NavigatorButton("|<", StringId.Button_First);
        public NavigatorButton PrevPage { get; } = new NavigatorButton("<<", StringId.Button_PrevPage);
        public NavigatorButton Prev { get; } = new NavigatorButton("<", StringId.Button_Prev);
        public NavigatorButton Next { get; } = new NavigatorButton(">", StringId.Button_Next);
        public NavigatorButton NextPage { get; } = new NavigatorButton(">>", StringId.Button_NextPage);
        public NavigatorButton Last { get; } = new NavigatorButton(">|", StringId.Button_Last);
        public NavigatorButton Append { get; } = new NavigatorButton("+", StringId.Button_Add);
        public NavigatorButton Remove { get; } = new NavigatorButton("-", StringId.Button_Remove);
        public NavigatorButton Edit { get; } = new NavigatorButton("e", StringId.Button_Edit);
        public NavigatorButton EndEdit { get; } = new NavigatorButton("v", StringId.Button_EndEdit);
        public NavigatorButton CancelEdit { get; } = new NavigatorButton("x", StringId.Button_CancelEdit);
    }

    public class ControlNavigator : FlowLayoutPanel
    {
        const int Page = 10;
        readonly ToolTip toolTip = new ToolTip();

        public ControlNavigator()
        {
            var b = Buttons;
            Add(b.First, n => 0); Add(b.PrevPage, n => n.Position - Page); Add(b.Prev, n => n.Position - 1);
            Add(b.Next, n => n.Position + 1); Add(b.NextPage, n => n.Position + Page); Add(b.Last, n => n.RecordCount - 1);
            // These five buttons get no click handler here, so they do nothing, unlike the suite's
            // navigator, where they add, delete, edit, and end or cancel editing of records.
            foreach (var x in new[] { b.Append, b.Remove, b.Edit, b.EndEdit, b.CancelEdit }) Controls.Add(x.Button);
        }

        void Add(NavigatorButton button, Func<INavigatableControl, int> target)
        {
            button.Button.MouseEnter += (s, e) => toolTip.SetToolTip(button.Button, ShowToolTips ? button.Hint : null);
            button.Button.Click += (s, e) =>
            {
                var n = NavigatableControl;
                if (n != null && n.RecordCount > 0) n.Position = Math.Max(0, Math.Min(n.RecordCount - 1, target(n)));
            };
            Controls.Add(button.Button);
        }

        public NavigatorButtons Buttons { get; } = new NavigatorButtons();
        public INavigatableControl NavigatableControl { get; set; }
        public bool ShowToolTips { get; set; }
        public NavigatorButtonsTextLocation TextLocation { get; set; }
    }
}
