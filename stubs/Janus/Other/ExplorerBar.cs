// Stand-in for Janus.Windows.ExplorerBar (commercial Janus suite): a scrolling panel of groups, each a
// header (click to expand or collapse) over its items; clicking an item raises ItemClick.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.ExplorerBar
{
    public class ExplorerBarFormatStyle : Janus.Windows.Common.FormatStyleBase { }

    public class WatermarkImageSettings
    {
        public Image Image { get; set; }
        public Color WashColor { get; set; }
        public WashMode WashMode { get; set; }
    }

    public class ItemEventArgs : EventArgs
    {
        public ItemEventArgs(ExplorerBarItem item) { Item = item; }
        public ExplorerBarItem Item { get; private set; }
    }

    public delegate void ItemEventHandler(object sender, ItemEventArgs e);

    public class ExplorerBarItem
    {
        private string text;
        private bool enabled = true, visible = true;

        public ExplorerBarItem() { }

        internal ExplorerBarGroup Group { get; set; }
        public string Key { get; set; }
        public string Text { get { return text; } set { text = value; Changed(); } }
        public string ToolTipText { get; set; }
        public bool Enabled { get { return enabled; } set { enabled = value; Changed(); } }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        public bool Selected { get; set; }
        public ItemType ItemType { get; set; }
        public int Height { get; set; }
        public int Indent { get; set; }
        /// <summary>
        /// In this stub, Image, Icon and the image indexes are only stored, and Rebuild shows each
        /// item as a text link with no picture. In Janus, an item shows its image beside its text.
        /// </summary>
        public Image Image { get; set; }
        public Icon Icon { get; set; }
        public int ImageIndex { get; set; }
        public int ImageDisabledIndex { get; set; }
        public Alignment TextAlignment { get; set; }
        public Alignment ImageAlignment { get; set; }
        public ExplorerBarFormatStyle FormatStyle { get; } = new ExplorerBarFormatStyle();

        private void Changed() { if (Group != null) Group.Changed(); }
    }

    public class ExplorerBarItemCollection : Common.KeyedList<ExplorerBarItem>
    {
        private readonly ExplorerBarGroup group;
        internal ExplorerBarItemCollection(ExplorerBarGroup group) : base(i => i.Key) { this.group = group; }
        protected override void Added(ExplorerBarItem item) { item.Group = group; group.Changed(); }
        public void Clear() { list.Clear(); group.Changed(); }
    }

    public class ExplorerBarGroup
    {
        private string text;
        private bool visible = true, expanded = true;

        public ExplorerBarGroup() { Items = new ExplorerBarItemCollection(this); }

        internal ExplorerBar Bar { get; set; }
        public ExplorerBarItemCollection Items { get; private set; }
        public string Key { get; set; }
        public string Text { get { return text; } set { text = value; Changed(); } }
        public string ToolTipText { get; set; }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        public bool Expanded { get { return expanded; } set { expanded = value; Changed(); } }
        public Image Image { get; set; }
        public int HeaderHeight { get; set; }
        public bool ShowGroupBorder { get; set; }
        public ExplorerBarFormatStyle ItemsFormatStyle { get; } = new ExplorerBarFormatStyle();

        internal void Changed() { if (Bar != null) Bar.Rebuild(); }
    }

    public class ExplorerBarGroupCollection : Common.KeyedList<ExplorerBarGroup>
    {
        private readonly ExplorerBar bar;
        internal ExplorerBarGroupCollection(ExplorerBar bar) : base(g => g.Key) { this.bar = bar; }
        protected override void Added(ExplorerBarGroup group) { group.Bar = bar; bar.Rebuild(); }
        public void Clear() { list.Clear(); bar.Rebuild(); }
    }

    public class ExplorerBar : Panel, ISupportInitialize
    {
        private readonly FlowLayoutPanel flow = new FlowLayoutPanel();
        private bool initializing;

        public ExplorerBar()
        {
            Groups = new ExplorerBarGroupCollection(this);
            AutoScroll = true;
            flow.FlowDirection = FlowDirection.TopDown;
            flow.WrapContents = false;
            flow.AutoSize = true;
            flow.Location = new Point(0, 0);
            Controls.Add(flow);
        }

        public event ItemEventHandler ItemClick;

        public ExplorerBarGroupCollection Groups { get; private set; }
        public ExplorerBarItem SelectedItem { get; set; }
        public ExplorerBarFormatStyle GroupsFormatStyle { get; } = new ExplorerBarFormatStyle();
        public ExplorerBarFormatStyle ItemsFormatStyle { get; } = new ExplorerBarFormatStyle();
        public ExplorerBarFormatStyle SpecialGroupsFormatStyle { get; } = new ExplorerBarFormatStyle();
        public ExplorerBarFormatStyle BackgroundFormatStyle { get; } = new ExplorerBarFormatStyle();
        public Janus.Windows.Common.VisualStyleAreaSettings VisualStyleAreas { get; } = new Janus.Windows.Common.VisualStyleAreaSettings();
        /// <summary>
        /// In this stub, the watermark is only stored and never drawn. In Janus, it paints the
        /// image behind the groups.
        /// </summary>
        public WatermarkImageSettings WatermarkImage { get; } = new WatermarkImageSettings();
        public new BorderStyle BorderStyle { get; set; }
        public Color FlatBorderColor { get; set; }
        public int GroupSeparation { get; set; }
        public HeaderRoundCorners HeaderRoundedCorners { get; set; }
        public int LeftMargin { get; set; }
        public int RightMargin { get; set; }
        public int TopMargin { get; set; }
        public int Columns { get; set; }
        /// <summary>
        /// In this stub, ImageList is only stored and no item takes a picture from it, unlike
        /// Janus, where items show images by ImageIndex from this list.
        /// </summary>
        public ImageList ImageList { get; set; }
        public OwnerDrawnArea OwnerDrawnArea { get; set; }
        public ThemedArea ThemedAreas { get; set; }
        /// <summary>
        /// In this stub, VisualStyle and the themed and owner-drawn areas are only stored, and
        /// headers take their colours from GroupsFormatStyle or system colours alone. In Janus,
        /// VisualStyle sets how the bar is drawn.
        /// </summary>
        public VisualStyle VisualStyle { get; set; }

        /// <summary>Recreates the headers and item links from the groups.</summary>
        internal void Rebuild()
        {
            if (initializing) return;
            flow.SuspendLayout();
            flow.Controls.Clear();
            int width = Math.Max(50, ClientSize.Width - 20);
            foreach (ExplorerBarGroup g in Groups)
            {
                if (!g.Visible) continue;
                ExplorerBarGroup group = g;
                Label header = new Label { Text = g.Text, Width = width, Height = 22, TextAlign = ContentAlignment.MiddleLeft, Cursor = Cursors.Hand };
                header.Font = GroupsFormatStyle.ApplyTo(GroupsFormatStyle.Font ?? new Font(Font, FontStyle.Bold));
                header.ForeColor = GroupsFormatStyle.ForeColor.IsEmpty ? SystemColors.ControlText : GroupsFormatStyle.ForeColor;
                header.BackColor = GroupsFormatStyle.BackColor.IsEmpty ? SystemColors.ControlLight : GroupsFormatStyle.BackColor;
                header.Click += (s, e) => group.Expanded = !group.Expanded;
                flow.Controls.Add(header);
                if (!g.Expanded) continue;
                foreach (ExplorerBarItem i in g.Items)
                {
                    if (!i.Visible) continue;
                    ExplorerBarItem item = i;
                    Control c;
                    if (i.ItemType == ItemType.Separator) c = new Label { Height = 2, BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D };
                    else if (i.ItemType == ItemType.Description) c = new Label { Text = i.Text, AutoSize = false, Height = 20 };
                    else
                    {
                        LinkLabel link = new LinkLabel { Text = i.Text, Height = 20, Enabled = i.Enabled };
                        link.LinkClicked += (s, e) => OnItemClick(new ItemEventArgs(item));
                        c = link;
                    }
                    c.Width = width - 10;
                    c.Margin = new Padding(10, 1, 0, 1);
                    c.Font = i.FormatStyle.ApplyTo(ItemsFormatStyle.Font ?? Font);
                    flow.Controls.Add(c);
                }
            }
            flow.ResumeLayout();
        }

        protected virtual void OnItemClick(ItemEventArgs e)
        {
            SelectedItem = e.Item;
            ItemClick?.Invoke(this, e);
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); Rebuild(); }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Rebuild(); }
    }
}
