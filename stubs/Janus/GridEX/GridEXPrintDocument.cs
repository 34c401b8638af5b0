// Stand-in for Janus.Windows.GridEX.GridEXPrintDocument (commercial Janus suite): prints the rows
// of a grid's visible columns, page by page, with page header and footer texts.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;

namespace Janus.Windows.GridEX
{
    public class GridEXPrintDocument : PrintDocument
    {
        private int nextRow;

        public GridEXPrintDocument() { }

        public GridEX GridEX { get; set; }
        public FitColumnsMode FitColumns { get; set; }
        public bool PrintCollapsedRows { get; set; }
        public bool PrintHierarchical { get; set; }
        public string PageHeaderCenter { get; set; }
        public string PageFooterLeft { get; set; }
        public string PageFooterCenter { get; set; }
        /// <summary>The number of the page being printed (1 for the first).</summary>
        public int Page { get; private set; }

        protected override void OnBeginPrint(PrintEventArgs e)
        {
            nextRow = 0;
            Page = 0;
            base.OnBeginPrint(e);
        }

        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            Page++;
            base.OnPrintPage(e);
            Graphics g = e.Graphics;
            // Laid out in points, where Mono's printer surface puts shapes and text alike (margins come in 1/100 in).
            g.PageUnit = GraphicsUnit.Point;
            RectangleF m = new RectangleF(e.MarginBounds.X * 0.72f, e.MarginBounds.Y * 0.72f, e.MarginBounds.Width * 0.72f, e.MarginBounds.Height * 0.72f);
            using (Font font = new Font(FontFamily.GenericSansSerif, 8f))
            using (Font bold = new Font(font, FontStyle.Bold))
            {
                float lineHeight = font.GetHeight(g) + 4;
                DrawBand(g, bold, m.Left, m.Top - 2 * lineHeight, m.Width, null, PageHeaderCenter);
                DrawBand(g, font, m.Left, m.Bottom + lineHeight, m.Width, PageFooterLeft, PageFooterCenter);
                if (GridEX == null) { e.HasMorePages = false; return; }

                List<GridEXColumn> columns = new List<GridEXColumn>();
                int total = 0;
                foreach (GridEXColumn c in GridEX.RootTable.Columns) if (c.Visible) { columns.Add(c); total += Math.Max(c.Width, 1); }
                float scale = FitColumns == FitColumnsMode.SizingColumns && total > 0 ? (float)m.Width / total : 1f;

                float y = m.Top;
                float x = m.Left;
                foreach (GridEXColumn c in columns)
                {
                    float w = Math.Max(c.Width, 1) * scale;
                    Cell(g, c.Caption, bold, x, y, w);
                    x += w;
                }
                y += lineHeight;
                g.DrawLine(Pens.Black, m.Left, y - 2, m.Right, y - 2);

                GridEXRow[] rows = GridEX.GetRows();
                while (nextRow < rows.Length && y + lineHeight <= m.Bottom)
                {
                    x = m.Left;
                    foreach (GridEXColumn c in columns)
                    {
                        float w = Math.Max(c.Width, 1) * scale;
                        object v = rows[nextRow].Cells[c].Value;
                        Cell(g, v == null || v == DBNull.Value ? "" : v.ToString(), font, x, y, w);
                        x += w;
                    }
                    y += lineHeight;
                    nextRow++;
                }
                e.HasMorePages = nextRow < rows.Length;
            }
        }

        /// <summary>
        /// Texts are drawn at a point, cut to the width they have: Mono's printer surface prints nothing drawn into
        /// a rectangle of one line's height.
        /// </summary>
        private static void Cell(Graphics g, string s, Font f, float x, float y, float w)
        {
            while (s.Length > 0 && g.MeasureString(s, f).Width > w) s = s.Substring(0, s.Length - 1);
            g.DrawString(s, f, Brushes.Black, x, y);
        }

        private static void DrawBand(Graphics g, Font font, float left, float top, float width, string l, string c)
        {
            if (!string.IsNullOrEmpty(l)) Cell(g, l, font, left, top, width);
            if (!string.IsNullOrEmpty(c)) Cell(g, c, font, left + Math.Max(0, (width - g.MeasureString(c, font).Width) / 2), top, width);
        }
    }
}
