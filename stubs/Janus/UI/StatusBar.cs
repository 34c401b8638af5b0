// Stand-in for Janus.Windows.UI.StatusBar.UIStatusBar (commercial Janus suite): a bar docked at the
// bottom that lays out its panels (texts, or a hosted control) from left to right.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.UI.StatusBar
{
    public class UIStatusBarPanel
    {
        private string text;
        private bool visible = true;
        private int width = 100;

        public UIStatusBarPanel() { }

        internal UIStatusBar Bar { get; set; }
        internal readonly Label Label = new Label { TextAlign = ContentAlignment.MiddleLeft, AutoEllipsis = true, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };

        public string Key { get; set; }
        public string Text { get { return text; } set { text = value; Label.Text = value; } }
        public string ToolTipText { get; set; }
        public bool Visible { get { return visible; } set { visible = value; Changed(); } }
        public int Width { get { return width; } set { width = value; Changed(); } }
        public int MinWidth { get; set; }
        public Control Control { get; set; }
        public StatusBarPanelType PanelType { get; set; }
        public StatusBarPanelAutoSize AutoSize { get; set; }
        public Color BorderColor { get; set; }
        /// <summary>
        /// Only stored here: Shown picks just a hosted control or the text label, so this stub
        /// draws no progress bar for any panel, unlike the Janus status bar, whose progress bar
        /// panels show this value.
        /// </summary>
        public int ProgressBarValue { get; set; }
        public FormatStyle FormatStyle { get; } = new FormatStyle();

        public HorizontalAlignment Alignment
        {
            get { return Label.TextAlign == ContentAlignment.MiddleCenter ? HorizontalAlignment.Center : Label.TextAlign == ContentAlignment.MiddleRight ? HorizontalAlignment.Right : HorizontalAlignment.Left; }
            set { Label.TextAlign = value == HorizontalAlignment.Center ? ContentAlignment.MiddleCenter : value == HorizontalAlignment.Right ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft; }
        }

        /// <summary>The control shown for this panel: its hosted control, or its text label.</summary>
        internal Control Shown { get { return PanelType == StatusBarPanelType.Control && Control != null ? Control : Label; } }

        private void Changed() { if (Bar != null) Bar.PerformLayout(); }
    }

    public class UIStatusBarPanelCollection : Common.KeyedList<UIStatusBarPanel>
    {
        private readonly UIStatusBar bar;
        internal UIStatusBarPanelCollection(UIStatusBar bar) : base(p => p.Key) { this.bar = bar; }
        protected override void Added(UIStatusBarPanel panel) { panel.Bar = bar; bar.PerformLayout(); }
    }

    public class UIStatusBar : Panel, ISupportInitialize
    {
        public UIStatusBar()
        {
            Panels = new UIStatusBarPanelCollection(this);
            Dock = DockStyle.Bottom;
            Height = 23;
        }

        public UIStatusBarPanelCollection Panels { get; private set; }
        public Color PanelsBorderColor { get; set; }
        public VisualStyle VisualStyle { get; set; }

        /// <summary>Places the visible panels from left to right; Spring panels share the room left.</summary>
        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            if (Panels == null) return;
            int fixedWidth = 0, springs = 0;
            foreach (UIStatusBarPanel p in Panels)
            {
                if (!p.Visible) continue;
                if (p.AutoSize == StatusBarPanelAutoSize.Spring) springs++; else fixedWidth += Math.Max(p.Width, p.MinWidth);
            }
            int spare = Math.Max(0, ClientSize.Width - fixedWidth);
            int x = 0;
            foreach (UIStatusBarPanel p in Panels)
            {
                Control c = p.Shown;
                if (p.Label != c && Controls.Contains(p.Label)) Controls.Remove(p.Label);
                if (!Controls.Contains(c)) Controls.Add(c);
                c.Visible = p.Visible;
                if (!p.Visible) continue;
                int w = p.AutoSize == StatusBarPanelAutoSize.Spring ? Math.Max(p.MinWidth, spare / springs) : Math.Max(p.Width, p.MinWidth);
                c.Bounds = new Rectangle(x, 1, w - 2, ClientSize.Height - 2);
                x += w;
            }
        }

        public void BeginInit() { }
        public void EndInit() { PerformLayout(); }
    }
}
