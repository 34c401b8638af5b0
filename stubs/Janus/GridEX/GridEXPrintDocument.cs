// Stand-in for Janus.Windows.GridEX.GridEXPrintDocument (commercial Janus suite): prints the rows
// of a grid's visible columns at a readable width, page by page (columns past the page's width on
// further pages), with page header and footer texts.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;

namespace Janus.Windows.GridEX
{
    public class GridEXPrintDocument : PrintDocument
    {
        private int nextRow;
        private int band;
        private List<List<GridEXColumn>> bands;
        private Dictionary<GridEXColumn, float> widths;

        public GridEXPrintDocument() { }

        public GridEX GridEX { get; set; }
        /// <summary>SizingColumns: columns that take less than the page's width are widened to fill it.</summary>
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
            band = 0;
            bands = null;
            Page = 0;
            base.OnBeginPrint(e);
        }

        /// <summary>
        /// Prints the grid's shown columns, each as wide as its caption and values need (up to half the page), as many
        /// side by side as the page holds: all rows under the first of these bands of columns, then under the next, on
        /// further pages.
        /// </summary>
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

                GridEXRow[] rows = GridEX.GetRows();
                if (bands == null) MakeBands(g, font, bold, rows, m.Width);
                List<GridEXColumn> columns = bands[band];
                float total = 0;
                foreach (GridEXColumn c in columns) total += widths[c];
                float scale = FitColumns == FitColumnsMode.SizingColumns && bands.Count == 1 && total > 0 && total < m.Width ? m.Width / total : 1f;

                float y = m.Top;
                float x = m.Left;
                for (int i = 0; i < columns.Count; i++)
                {
                    Cell(g, columns[i].Caption, bold, x, y, widths[columns[i]] * scale);
                    x += widths[columns[i]] * scale;
                }
                y += lineHeight;
                g.DrawLine(Pens.Black, m.Left, y - 2, m.Left + Math.Min(x - m.Left, m.Width), y - 2);

                while (nextRow < rows.Length && y + lineHeight <= m.Bottom)
                {
                    x = m.Left;
                    for (int i = 0; i < columns.Count; i++)
                    {
                        Cell(g, Text(rows[nextRow], columns[i]), font, x, y, widths[columns[i]] * scale);
                        x += widths[columns[i]] * scale;
                    }
                    y += lineHeight;
                    nextRow++;
                }
                if (nextRow >= rows.Length) { band++; nextRow = 0; }
                e.HasMorePages = band < bands.Count;
            }
        }

        private static string Text(GridEXRow row, GridEXColumn column)
        {
            object v = row.Cells[column].Value;
            return v == null || v == DBNull.Value ? "" : v.ToString();
        }

        /// <summary>Parts the shown columns into bands that fit the page's width, with each column's width.</summary>
        private void MakeBands(Graphics g, Font font, Font bold, GridEXRow[] rows, float pageWidth)
        {
            bands = new List<List<GridEXColumn>> { new List<GridEXColumn>() };
            widths = new Dictionary<GridEXColumn, float>();
            float used = 0;
            foreach (GridEXColumn c in GridEX.RootTable.Columns)
            {
                if (!c.Visible) continue;
                float w = g.MeasureString(c.Caption ?? "", bold).Width;
                foreach (GridEXRow r in rows) w = Math.Max(w, g.MeasureString(Text(r, c), font).Width);
                w = Math.Min(w + 8, pageWidth / 2);
                if (used > 0 && used + w > pageWidth) { bands.Add(new List<GridEXColumn>()); used = 0; }
                bands[bands.Count - 1].Add(c);
                widths[c] = w;
                used += w;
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
