// Stand-in for DevExpress.XtraEditors.ControlNavigator: a row of buttons moving the focused record of its NavigatableControl.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public enum NavigatorButtonsTextLocation { None, Begin, BeginButton, Center, End, EndButton }

    /// <summary>What a navigator moves through: the focused record of a grid.</summary>
    public interface INavigatableControl
    {
        int Position { get; set; }
        int RecordCount { get; }
    }

    public class NavigatorButton
    {
        internal readonly Button Button;
        internal NavigatorButton(string text) { Button = new Button { Text = text, Width = 28 }; }
        public string Hint { get; set; }
        public bool Visible { get => Button.Visible; set => Button.Visible = value; }
    }

    public class NavigatorButtons
    {
        public NavigatorButton First { get; } = new NavigatorButton("|<");
        public NavigatorButton PrevPage { get; } = new NavigatorButton("<<");
        public NavigatorButton Prev { get; } = new NavigatorButton("<");
        public NavigatorButton Next { get; } = new NavigatorButton(">");
        public NavigatorButton NextPage { get; } = new NavigatorButton(">>");
        public NavigatorButton Last { get; } = new NavigatorButton(">|");
        public NavigatorButton Append { get; } = new NavigatorButton("+");
        public NavigatorButton Remove { get; } = new NavigatorButton("-");
        public NavigatorButton Edit { get; } = new NavigatorButton("e");
        public NavigatorButton EndEdit { get; } = new NavigatorButton("v");
        public NavigatorButton CancelEdit { get; } = new NavigatorButton("x");
    }

    public class ControlNavigator : FlowLayoutPanel
    {
        const int Page = 10;

        public ControlNavigator()
        {
            var b = Buttons;
            Add(b.First, n => 0); Add(b.PrevPage, n => n.Position - Page); Add(b.Prev, n => n.Position - 1);
            Add(b.Next, n => n.Position + 1); Add(b.NextPage, n => n.Position + Page); Add(b.Last, n => n.RecordCount - 1);
            foreach (var x in new[] { b.Append, b.Remove, b.Edit, b.EndEdit, b.CancelEdit }) Controls.Add(x.Button);
        }

        void Add(NavigatorButton button, Func<INavigatableControl, int> target)
        {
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
