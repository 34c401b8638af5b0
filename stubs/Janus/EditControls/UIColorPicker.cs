// Stand-in for Janus.Windows.EditControls.UIColorPicker, UIColorEntry and UIColorEntryCollection
// (commercial Janus control suite): a colour picker holding a palette of named colours.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.EditControls
{
    /// <summary>A named colour of a colour picker's palette.</summary>
    public class UIColorEntry
    {
        public UIColorEntry() { }

        public UIColorEntry(Color color, string colorName)
        {
            Color = color;
            ColorName = colorName;
        }

        public Color Color { get; set; }
        public string ColorName { get; set; }

        public override string ToString() { return ColorName; }
    }

    /// <summary>The palette of a colour picker.</summary>
    public class UIColorEntryCollection : CollectionBase
    {
        public UIColorEntry this[int index] { get { return (UIColorEntry)List[index]; } }

        public int Add(UIColorEntry entry) { return List.Add(entry); }

        public void AddRange(UIColorEntry[] entries)
        {
            foreach (UIColorEntry entry in entries) Add(entry);
        }
    }

    /// <summary>A panel of colour swatches; clicking one selects its colour.</summary>
    public class UIColorPicker : Panel, ISupportInitialize
    {
        private const int Swatch = 16;
        private readonly UIColorEntryCollection colorEntries = new UIColorEntryCollection();
        private Color selectedColor = Color.Empty;

        public UIColorPicker()
        {
            // The palette: the named (non-system) colours, one entry per distinct ARGB value.
            var seen = new Hashtable();
            foreach (KnownColor known in Enum.GetValues(typeof(KnownColor)))
            {
                Color c = Color.FromKnownColor(known);
                if (c.IsSystemColor || c.A != 255 || seen.Contains(c.ToArgb())) continue;
                seen.Add(c.ToArgb(), null);
                colorEntries.Add(new UIColorEntry(c, c.Name));
            }
            DoubleBuffered = true;
        }

        public UIColorEntryCollection ColorEntries { get { return colorEntries; } }

        public Color SelectedColor
        {
            get { return selectedColor; }
            set
            {
                if (selectedColor == value) return;
                selectedColor = value;
                Invalidate();
                SelectedColorChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public event EventHandler SelectedColorChanged;

        /// <summary>
        /// Only stored in this stub, which never draws a More Colors button; the Janus picker shows
        /// such a button when this is set.
        /// </summary>
        public bool ShowMoreColorsButton { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        private int Columns { get { return Math.Max(1, ClientSize.Width / Swatch); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            for (int i = 0; i < colorEntries.Count; i++)
            {
                var r = new Rectangle((i % Columns) * Swatch, (i / Columns) * Swatch, Swatch - 1, Swatch - 1);
                using (var b = new SolidBrush(colorEntries[i].Color)) e.Graphics.FillRectangle(b, r);
                e.Graphics.DrawRectangle(colorEntries[i].Color == selectedColor ? Pens.Black : Pens.Gray, r);
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            int i = (e.Y / Swatch) * Columns + e.X / Swatch;
            if (e.X < Columns * Swatch && i >= 0 && i < colorEntries.Count) SelectedColor = colorEntries[i].Color;
        }
    }
}
