// Stand-in for DevExpress.XtraTab (XtraTabControl, XtraTabPage, page collection, TabPageChangedEventArgs): a TabControl of TabPages.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraTab
{
    public class XtraTabPage : TabPage
    {
        bool pageVisible = true;
        TabControl hiddenFrom;

        /// <summary>False takes the page off its tab control; True puts it back.</summary>
        public bool PageVisible
        {
            get => pageVisible;
            set
            {
                if (pageVisible == value) return;
                pageVisible = value;
                // Hiding removes the page from its control's pages, and showing adds it back at
                // the end of them. The suite's XtraTabControl keeps a hidden page in its TabPages
                // at its own place and only stops showing its tab.
                if (!value && Parent is TabControl tc) { hiddenFrom = tc; tc.Controls.Remove(this); }
                else if (value && hiddenFrom != null) { hiddenFrom.Controls.Add(this); hiddenFrom = null; }
            }
        }
    }

    public class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; }
        public XtraTabPage Page { get; }
    }

    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public class XtraTabPageCollection
    {
        readonly XtraTabControl owner;
        internal XtraTabPageCollection(XtraTabControl owner) { this.owner = owner; }
        public void Add(XtraTabPage page) { if (page.Parent != owner) owner.Controls.Add(page); }
        public void AddRange(XtraTabPage[] pages) { foreach (var p in pages) Add(p); }
        // Mono leaves the page that becomes selected by a removal hidden.
        public void Remove(XtraTabPage page) { owner.Controls.Remove(page); owner.SelectedTab?.Show(); }
    }

    public class XtraTabControl : TabControl, System.ComponentModel.ISupportInitialize
    {
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }
        XtraTabPage shown;
        public XtraTabControl() { TabPages = new XtraTabPageCollection(this); }

        public new XtraTabPageCollection TabPages { get; }
        public event TabPageChangedEventHandler SelectedPageChanged;

        public XtraTabPage SelectedTabPage { get => SelectedTab as XtraTabPage; set => SelectedTab = value; }
        public int SelectedTabPageIndex { get => SelectedIndex; set => SelectedIndex = value; }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            var prev = shown;
            shown = SelectedTabPage;
            if (prev != shown) SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(prev, shown));
        }
    }
}
