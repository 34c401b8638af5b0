// Stand-in for Janus.Windows.UI.Tab.UITab / UITabPage (commercial Janus suite): a panel with a TabControl
// whose pages can be hidden (TabVisible) and which raises SelectedTabChanged with the page.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.UI.Tab
{
    public class TabEventArgs : EventArgs
    {
        public TabEventArgs(UITabPage page) { Page = page; }
        public UITabPage Page { get; private set; }
    }

    public delegate void TabEventHandler(object sender, TabEventArgs e);

    /// <summary>
    /// A panel holding the TabControl that shows the pages; other controls put on the tab (such as
    /// rebars) dock around that strip.
    /// </summary>
    public class UITab : Panel, ISupportInitialize
    {
        private readonly TabControl strip = new TabControl();
        private bool showTabs = true;

        public UITab()
        {
            TabPages = new UITabPageCollection(this);
            strip.Dock = DockStyle.Fill;
            strip.SelectedIndexChanged += (s, e) =>
            {
                UITabPage p = SelectedTab;
                if (p != null) SelectedTabChanged?.Invoke(this, new TabEventArgs(p));
            };
            Controls.Add(strip);
        }

        public event TabEventHandler SelectedTabChanged;

        /// <summary>All pages, shown or hidden.</summary>
        public UITabPageCollection TabPages { get; private set; }

        public UITabPage SelectedTab
        {
            get { return strip.SelectedTab as UITabPage; }
            set { if (value != null && strip.TabPages.Contains(value)) strip.SelectedTab = value; }
        }

        public bool ShowTabs
        {
            get { return showTabs; }
            set { showTabs = value; strip.Appearance = TabAppearance.Normal; strip.ItemSize = value ? new System.Drawing.Size(0, 18) : new System.Drawing.Size(0, 1); strip.SizeMode = value ? TabSizeMode.Normal : TabSizeMode.Fixed; }
        }

        /// <summary>Space around the pages' content (applied to each page).</summary>
        public new Padding Padding
        {
            get { return padding; }
            set { padding = value; foreach (UITabPage p in TabPages) p.Padding = value; }
        }
        private Padding padding;

        public TabVisualStyle VisualStyle { get; set; }
        public TabDisplay TabDisplay { get; set; }
        public TabStripAlignment TabStripAlignment { get; set; }
        public bool UseThemes { get; set; }
        public FormatStyle PanelFormatStyle { get; } = new FormatStyle();

        protected override ControlCollection CreateControlsInstance() { return new TabControlCollection(this); }

        /// <summary>A page added to the tab's controls joins its pages; any other control goes on the panel.</summary>
        private class TabControlCollection : ControlCollection
        {
            private readonly UITab tab;
            public TabControlCollection(UITab tab) : base(tab) { this.tab = tab; }

            public override void Add(Control value)
            {
                UITabPage p = value as UITabPage;
                if (p != null) tab.TabPages.Add(p);
                else base.Add(value);
            }
        }

        /// <summary>Shows or hides a page's tab, keeping the pages' order.</summary>
        internal void ShowPage(UITabPage page, bool show)
        {
            if (show == strip.TabPages.Contains(page)) return;
            if (!show) { strip.TabPages.Remove(page); return; }
            int at = 0;
            foreach (UITabPage p in TabPages)
            {
                if (p == page) break;
                if (strip.TabPages.Contains(p)) at++;
            }
            strip.TabPages.Insert(at, page);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class UITabPage : TabPage, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private bool tabVisible = true;

        public UITabPage() { }

        /// <summary>
        /// Controls anchored to the right or bottom keep the distances to those edges that they had when code
        /// (the designer) last placed them. The strip gives a page its own size as soon as it takes it, often
        /// while the designer still holds the page's layout, and Mono then measures the distances to the
        /// edges of that passing size.
        /// </summary>
        private readonly Dictionary<Control, Size> margins = new Dictionary<Control, Size>();
        private bool placing;

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            e.Control.Move += Remember;
            e.Control.Resize += Remember;
            Remember(e.Control, e);
        }

        protected override void OnControlRemoved(ControlEventArgs e)
        {
            base.OnControlRemoved(e);
            e.Control.Move -= Remember;
            e.Control.Resize -= Remember;
            margins.Remove(e.Control);
        }

        private void Remember(object sender, EventArgs e)
        {
            Control c = (Control)sender;
            if (!placing) margins[c] = new Size(ClientSize.Width - c.Right, ClientSize.Height - c.Bottom);
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            placing = true;
            try
            {
                base.OnLayout(e);
                foreach (Control c in Controls)
                {
                    Size m;
                    if (c.Dock != DockStyle.None || !margins.TryGetValue(c, out m)) continue;
                    Rectangle b = c.Bounds;
                    if ((c.Anchor & AnchorStyles.Right) != 0)
                    {
                        if ((c.Anchor & AnchorStyles.Left) != 0) b.Width = Math.Max(0, ClientSize.Width - m.Width - b.X);
                        else b.X = ClientSize.Width - m.Width - b.Width;
                    }
                    if ((c.Anchor & AnchorStyles.Bottom) != 0)
                    {
                        if ((c.Anchor & AnchorStyles.Top) != 0) b.Height = Math.Max(0, ClientSize.Height - m.Height - b.Y);
                        else b.Y = ClientSize.Height - m.Height - b.Height;
                    }
                    c.Bounds = b;
                }
            }
            finally { placing = false; }
        }

        internal UITab Owner { get; set; }
        public string Key { get; set; }
        public Janus.Windows.UI.StateManagement.StateStyleSet StateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();

        /// <summary>Position among all the tab's pages.</summary>
        public int Index { get { return Owner == null ? -1 : Owner.TabPages.IndexOf(this); } }

        public bool TabVisible
        {
            get { return tabVisible; }
            set { tabVisible = value; if (Owner != null) Owner.ShowPage(this, value); }
        }

        public bool Selected
        {
            get { return Owner != null && Owner.SelectedTab == this; }
            set { if (value && Owner != null) Owner.SelectedTab = this; }
        }
    }

    public class UITabPageCollection : IEnumerable
    {
        private readonly List<UITabPage> list = new List<UITabPage>();
        private readonly UITab tab;
        internal UITabPageCollection(UITab tab) { this.tab = tab; }

        public int Count { get { return list.Count; } }
        public UITabPage this[int index] { get { return list[index]; } }
        public UITabPage this[string key] { get { return list.Find(p => p.Key == key || p.Name == key); } }

        public void Add(UITabPage page)
        {
            if (!list.Contains(page)) { list.Add(page); page.Owner = tab; }
            if (page.TabVisible) tab.ShowPage(page, true);
        }

        public void AddRange(UITabPage[] pages) { foreach (UITabPage p in pages) Add(p); }
        public bool Contains(UITabPage page) { return list.Contains(page); }
        public int IndexOf(UITabPage page) { return list.IndexOf(page); }
        public void Remove(UITabPage page) { list.Remove(page); tab.ShowPage(page, false); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }
}
