// Stand-in for Janus.Windows.ButtonBar.ButtonBar (commercial Janus suite): a panel listing its groups'
// items as buttons; clicking one raises ItemClick.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.ButtonBar
{
    public class ButtonBarItem
    {
        public ButtonBarItem() { }
        public string Key { get; set; }
        public string Text { get; set; }
        public string ToolTipText { get; set; }
        public Image Image { get; set; }
    }

    public class ButtonBarItemCollection : Common.KeyedList<ButtonBarItem>
    {
        private readonly ButtonBarGroup group;
        internal ButtonBarItemCollection(ButtonBarGroup group) : base(i => i.Key) { this.group = group; }
        protected override void Added(ButtonBarItem item) { group.Changed(); }
    }

    public class ButtonBarGroup
    {
        public ButtonBarGroup() { Items = new ButtonBarItemCollection(this); }
        internal ButtonBar Bar { get; set; }
        public ButtonBarItemCollection Items { get; private set; }
        public string Key { get; set; }
        public string Text { get; set; }
        /// <summary>
        /// In this stub, TextAlignment and View are only stored, and Rebuild lays out every group's
        /// items as the same plain buttons whatever they hold. In Janus, a group's view sets how
        /// its items are drawn.
        /// </summary>
        public Alignment TextAlignment { get; set; }
        public ButtonBarView View { get; set; }
        internal void Changed() { if (Bar != null) Bar.Rebuild(); }
    }

    public class ButtonBarGroupCollection : Common.KeyedList<ButtonBarGroup>
    {
        private readonly ButtonBar bar;
        internal ButtonBarGroupCollection(ButtonBar bar) : base(g => g.Key) { this.bar = bar; }
        protected override void Added(ButtonBarGroup group) { group.Bar = bar; bar.Rebuild(); }
    }

    public class ItemEventArgs : EventArgs
    {
        public ItemEventArgs(ButtonBarItem item) { Item = item; }
        public ButtonBarItem Item { get; private set; }
    }

    public delegate void ItemEventHandler(object sender, ItemEventArgs e);

    public class ButtonBar : Panel, ISupportInitialize
    {
        private readonly FlowLayoutPanel flow = new FlowLayoutPanel();

        public ButtonBar()
        {
            Groups = new ButtonBarGroupCollection(this);
            flow.Dock = DockStyle.Fill;
            flow.FlowDirection = FlowDirection.TopDown;
            flow.WrapContents = false;
            flow.AutoScroll = true;
            Controls.Add(flow);
        }

        public event ItemEventHandler ItemClick;

        public ButtonBarGroupCollection Groups { get; private set; }
        public Janus.Windows.Common.VisualStyleAreaSettings VisualStyleAreas { get; } = new Janus.Windows.Common.VisualStyleAreaSettings();
        /// <summary>
        /// In this stub, these settings are only stored and nothing reads them, so the bar looks
        /// the same whatever their values. In Janus, VisualStyle changes how the bar is drawn.
        /// </summary>
        public DragStyle DragStyle { get; set; }
        public bool HeaderGroupVisible { get; set; }
        public ScrollLocation ScrollLocation { get; set; }
        public SelectionArea SelectionArea { get; set; }
        public VisualStyle VisualStyle { get; set; }

        internal void Rebuild()
        {
            flow.SuspendLayout();
            flow.Controls.Clear();
            foreach (ButtonBarGroup g in Groups)
            {
                if (HeaderGroupVisible) flow.Controls.Add(new Label { Text = g.Text, Font = new Font(Font, FontStyle.Bold), AutoSize = true });
                foreach (ButtonBarItem i in g.Items)
                {
                    ButtonBarItem item = i;
                    Button b = new Button { Text = i.Text, Image = i.Image, Width = Math.Max(60, ClientSize.Width - 10), Height = 28 };
                    b.Click += (s, e) => ItemClick?.Invoke(this, new ItemEventArgs(item));
                    flow.Controls.Add(b);
                }
            }
            flow.ResumeLayout();
        }

        public void BeginInit() { }
        public void EndInit() { Rebuild(); }
    }
}
