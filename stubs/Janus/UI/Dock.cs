// Stand-in for the docking panels of the commercial Janus.Windows.UI.Dock namespace: UIPanelManager
// docks its UIPanels (panels with a caption around an inner container) and UIPanelGroups in their
// container as the designer's panel info says; UIPager scrolls a child control.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.UI.Dock
{
    /// <summary>Settings shared by panels (caption, buttons and styles).</summary>
    public class UIPanelSettings
    {
        public InheritableBoolean UseActiveCaptionStyle { get; set; }
        public InheritableBoolean AutoHideButtonVisible { get; set; }
        public InheritableBoolean CloseButtonVisible { get; set; }
        public CaptionDoubleClickAction CaptionDoubleClickAction { get; set; }
        public PanelCaptionStyle CaptionStyle { get; set; }
        public PanelInnerAreaStyle InnerAreaStyle { get; set; }
        public int CaptionHeight { get; set; }
        public Size ImageSize { get; set; }
        public Size LargeImageSize { get; set; }
        public Color BorderCaptionColor { get; set; }
        public Color BorderPanelColor { get; set; }
        public FormatStyle CaptionFormatStyle { get; } = new FormatStyle();
        public FormatStyle DarkCaptionFormatStyle { get; } = new FormatStyle();
        public FormatStyle LightCaptionFormatStyle { get; } = new FormatStyle();
        public FormatStyle InnerContainerFormatStyle { get; } = new FormatStyle();
        public Janus.Windows.UI.StateManagement.StateStyleSet TabStateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();
    }

    public class TabbedMdiSettings
    {
        public TabGroupStyle TabGroupStyle { get; set; }
        public Color BorderColor { get; set; }
        public FormatStyle TabStripFormatStyle { get; } = new FormatStyle();
        public Janus.Windows.UI.StateManagement.StateStyleSet TabStateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();
    }

    /// <summary>Padding around the docked panels.</summary>
    public class PanelPadding
    {
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
    }

    /// <summary>What panels and panel groups share: an id, a caption and their settings.</summary>
    [ToolboxItem(false)]
    public class UIPanelBase : Panel, ISupportInitialize
    {
        private bool closed;
        private InheritableBoolean captionVisible = InheritableBoolean.Default;
        private int captionHeight = 20;

        public UIPanelBase() { Padding = new Padding(0, captionHeight, 0, 0); }

        public Guid Id { get; set; }
        public InheritableBoolean CaptionVisible { get { return captionVisible; } set { captionVisible = value; Padding = new Padding(0, ShownCaptionHeight, 0, 0); Invalidate(); } }
        public int CaptionHeight { get { return captionHeight; } set { captionHeight = value; CaptionVisible = captionVisible; } }
        internal int ShownCaptionHeight { get { return captionVisible == InheritableBoolean.False ? 0 : captionHeight; } }

        /// <summary>A closed panel is hidden.</summary>
        public bool Closed { get { return closed; } set { closed = value; Visible = !value; } }
        /// <summary>
        /// AutoHide is only stored, so the panel stays docked and shown, unlike Janus, where an
        /// auto-hidden panel collapses to a tab on the container's edge.
        /// </summary>
        public bool AutoHide { get; set; }
        /// <summary>A -1 side means no limit (Mono would size the panel to it and never map it again).</summary>
        public override Size MaximumSize { get { return base.MaximumSize; } set { base.MaximumSize = new Size(Math.Max(0, value.Width), Math.Max(0, value.Height)); } }
        public override Size MinimumSize { get { return base.MinimumSize; } set { base.MinimumSize = new Size(Math.Max(0, value.Width), Math.Max(0, value.Height)); } }
        public bool StaticGroup { get; set; }
        public Point FloatingLocation { get; set; }
        public Image Image { get; set; }
        public int ImageIndex { get; set; }
        public PanelTextAlignment TextAlignment { get; set; }
        public InheritableBoolean CloseButtonVisible { get; set; }
        public InheritableBoolean AutoHideButtonVisible { get; set; }
        public InheritableBoolean UseActiveCaptionStyle { get; set; }
        public InheritableBoolean AllowPanelDrag { get; set; }
        public InheritableBoolean AllowPanelDrop { get; set; }
        public InheritableBoolean AllowResize { get; set; }
        public InheritableBoolean BorderPanel { get; set; }
        public InheritableBoolean BorderCaption { get; set; }
        public Color BorderPanelColor { get; set; }
        public CaptionDoubleClickAction CaptionDoubleClickAction { get; set; }
        public PanelCaptionStyle CaptionStyle { get; set; }
        public PanelInnerAreaStyle InnerAreaStyle { get; set; }
        public FormatStyle CaptionFormatStyle { get; } = new FormatStyle();
        public FormatStyle InnerContainerFormatStyle { get; } = new FormatStyle();

        /// <summary>The side the panel is docked on.</summary>
        public PanelDockStyle DockStyle
        {
            get
            {
                switch (Dock)
                {
                    case System.Windows.Forms.DockStyle.Left: return PanelDockStyle.Left;
                    case System.Windows.Forms.DockStyle.Right: return PanelDockStyle.Right;
                    case System.Windows.Forms.DockStyle.Top: return PanelDockStyle.Top;
                    case System.Windows.Forms.DockStyle.Bottom: return PanelDockStyle.Bottom;
                    default: return PanelDockStyle.Fill;
                }
            }
            set
            {
                Dock = value == PanelDockStyle.Left ? System.Windows.Forms.DockStyle.Left : value == PanelDockStyle.Right ? System.Windows.Forms.DockStyle.Right
                    : value == PanelDockStyle.Top ? System.Windows.Forms.DockStyle.Top : value == PanelDockStyle.Bottom ? System.Windows.Forms.DockStyle.Bottom : System.Windows.Forms.DockStyle.Fill;
                if (value == PanelDockStyle.Fill) BringToFront();
            }
        }

        public FormatStyle InfoTextFormatStyle { get; } = new FormatStyle();
        public Janus.Windows.UI.StateManagement.StateStyleSet TabStateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();

        [Browsable(true), EditorBrowsable(EditorBrowsableState.Always)]
        public override string Text { get { return base.Text; } set { base.Text = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int h = ShownCaptionHeight;
            if (h <= 0) return;
            Rectangle r = new Rectangle(0, 0, Width, h);
            Color back = CaptionFormatStyle.BackColor.IsEmpty ? SystemColors.ActiveCaption : CaptionFormatStyle.BackColor;
            Color fore = CaptionFormatStyle.ForeColor.IsEmpty ? SystemColors.ActiveCaptionText : CaptionFormatStyle.ForeColor;
            using (Brush b = new SolidBrush(back)) e.Graphics.FillRectangle(b, r);
            Font f = CaptionFormatStyle.ApplyTo(Font);
            TextRenderer.DrawText(e.Graphics, Text, f, new Rectangle(4, 0, Width - 8, h), fore, TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.EndEllipsis);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A docking panel: a caption over its InnerContainer.</summary>
    public class UIPanel : UIPanelBase
    {
        private UIPanelInnerContainer innerContainer;

        public UIPanel() { }

        public UIPanelInnerContainer InnerContainer
        {
            get { return innerContainer; }
            set
            {
                if (innerContainer != null) Controls.Remove(innerContainer);
                innerContainer = value;
                if (value != null) { value.Dock = System.Windows.Forms.DockStyle.Fill; Controls.Add(value); }
            }
        }
    }

    public class UIPanelInnerContainer : Panel
    {
        public UIPanelInnerContainer() { }
    }

    /// <summary>A group of panels, shown one above the other.</summary>
    public class UIPanelGroup : UIPanelBase
    {
        public UIPanelGroup() { Panels = new UIPanelCollection(this); }

        public UIPanelCollection Panels { get; private set; }
        /// <summary>
        /// GroupStyle is only stored, because Arrange always stacks the panels from the top,
        /// whereas Janus can also show a group's panels as tabs.
        /// </summary>
        public PanelGroupStyle GroupStyle { get; set; }
        public UIPanelBase SelectedPanel { get; set; }

        internal void Arrange()
        {
            int count = Panels.Count;
            for (int i = 0; i < count; i++)
            {
                UIPanelBase p = Panels[i];
                if (p.Parent != this) Controls.Add(p);
                p.Dock = i == count - 1 ? System.Windows.Forms.DockStyle.Fill : System.Windows.Forms.DockStyle.Top;
                if (i < count - 1) p.Height = Math.Max(Height / count, 60);
                p.BringToFront();
            }
        }
    }

    public class UIPanelCollection : IEnumerable
    {
        private readonly List<UIPanelBase> list = new List<UIPanelBase>();
        private readonly UIPanelGroup group;
        private readonly UIPanelManager manager;
        internal UIPanelCollection(UIPanelGroup group) { this.group = group; }
        internal UIPanelCollection(UIPanelManager manager) { this.manager = manager; }

        public int Count { get { return list.Count; } }
        public UIPanelBase this[int index] { get { return list[index]; } }
        public UIPanelBase this[string name] { get { return list.Find(p => p.Name == name || p.Text == name); } }

        public void Add(UIPanelBase panel)
        {
            if (list.Contains(panel)) return;
            list.Add(panel);
            if (group != null) group.Arrange();
        }

        public bool Contains(UIPanelBase panel) { return list.Contains(panel); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }

        internal UIPanelBase FindById(Guid id)
        {
            foreach (UIPanelBase p in list)
            {
                if (p.Id == id) return p;
                UIPanelGroup g = p as UIPanelGroup;
                if (g != null) { UIPanelBase inner = g.Panels.FindById(id); if (inner != null) return inner; }
            }
            return null;
        }
    }

    /// <summary>Docks its panels inside ContainerControl.</summary>
    public class UIPanelManager : Component, ISupportInitialize
    {
        private int infoIndex;
        private readonly List<UIPanelBase> fill = new List<UIPanelBase>();

        public UIPanelManager() { Panels = new UIPanelCollection(this); }
        public UIPanelManager(IContainer container) : this() { if (container != null) container.Add(this); }

        public UIPanelCollection Panels { get; private set; }
        public Control ContainerControl { get; set; }
        public UIPanelSettings DefaultPanelSettings { get; } = new UIPanelSettings();
        public TabbedMdiSettings TabbedMdiSettings { get; } = new TabbedMdiSettings();
        public PanelPadding PanelPadding { get; } = new PanelPadding();
        public FormatStyle TabStripFormatStyle { get; } = new FormatStyle();
        /// <summary>
        /// SplitterSize and the splitter colors are only stored: docked panels here have no
        /// splitters between them, unlike Janus, where the user can drag a splitter to resize a
        /// panel.
        /// </summary>
        public int SplitterSize { get; set; }
        public Color BackColorGradientAutoHideStrip { get; set; }
        public Color BackColorAutoHideStrip { get; set; }
        public Color BackColorSplitter { get; set; }
        public InheritableBoolean AllowPanelDrag { get; set; }
        public InheritableBoolean AllowPanelDrop { get; set; }
        public InheritableBoolean AllowPanelResize { get; set; }
        public ImageList ImageList { get; set; }
        public TabGroupStyle DefaultTabGroupStyle { get; set; }
        public bool UseThemes { get; set; }
        public PanelVisualStyle VisualStyle { get; set; }

        public void BeginPanelInfo() { infoIndex = 0; fill.Clear(); }

        /// <summary>Docks a panel (found by id, else the next panel in order) on a side of the container.</summary>
        public void AddDockPanelInfo(Guid panelId, PanelDockStyle dockStyle, Size size, bool visible)
        {
            UIPanelBase p = Panels.FindById(panelId) ?? (infoIndex < Panels.Count ? Panels[infoIndex] : null);
            infoIndex++;
            if (p == null) return;
            if (ContainerControl != null && p.Parent != ContainerControl && !(p.Parent is UIPanelGroup)) ContainerControl.Controls.Add(p);
            switch (dockStyle)
            {
                case PanelDockStyle.Left: p.Dock = DockStyle.Left; if (size.Width > 0) p.Width = size.Width; break;
                case PanelDockStyle.Right: p.Dock = DockStyle.Right; if (size.Width > 0) p.Width = size.Width; break;
                case PanelDockStyle.Top: p.Dock = DockStyle.Top; if (size.Height > 0) p.Height = size.Height; break;
                case PanelDockStyle.Bottom: p.Dock = DockStyle.Bottom; if (size.Height > 0) p.Height = size.Height; break;
                default: p.Dock = DockStyle.Fill; fill.Add(p); break;
            }
            if (!visible) p.Closed = true;
        }

        /// <summary>Docks a panel group (found by id, else the next panel in order) on a side of the container.</summary>
        public void AddDockPanelInfo(Guid groupId, PanelGroupStyle groupStyle, PanelDockStyle dockStyle, bool selected, Size size, bool visible)
        {
            UIPanelGroup g = Panels.FindById(groupId) as UIPanelGroup;
            if (g != null) g.GroupStyle = groupStyle;
            AddDockPanelInfo(groupId, dockStyle, size, visible);
        }

        /// <summary>Places a panel inside a group (sized by the group).</summary>
        public void AddDockPanelInfo(Guid panelId, Guid groupId, int size, bool visible)
        {
            UIPanelBase p = Panels.FindById(panelId);
            UIPanelGroup g = Panels.FindById(groupId) as UIPanelGroup;
            if (p != null && g != null && !g.Panels.Contains(p)) g.Panels.Add(p);
            if (p != null) p.Closed = !visible;
        }

        /// <summary>Floating positions apply to panels torn off by the user; docked panels keep their place.</summary>
        public void AddFloatingPanelInfo(Guid panelId, Point location, Size size, bool visible) { }
        public void AddFloatingPanelInfo(Guid panelId, Guid groupId, int size, bool visible) { }
        public void AddFloatingPanelInfo(Guid groupId, PanelGroupStyle groupStyle, bool selected, Point location, Size size, bool visible) { }

        public void EndPanelInfo()
        {
            foreach (UIPanelBase p in fill) p.BringToFront();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A scrolling host for one child control.</summary>
    public class UIPager : Panel, ISupportInitialize
    {
        private Control child;

        public UIPager() { AutoScroll = true; }

        public Control ChildControl
        {
            get { return child; }
            set
            {
                if (child != null) Controls.Remove(child);
                child = value;
                if (value != null) Controls.Add(value);
            }
        }

        public Size MinSize { get; set; }
        /// <summary>
        /// ScrollMode is only stored, so the pager scrolls the child with the panel's own scroll
        /// bars whatever mode is set, whereas Janus scrolls in the chosen direction only.
        /// </summary>
        public ScrollMode ScrollMode { get; set; }
        public FormatStyle FormatStyle { get; } = new FormatStyle();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
