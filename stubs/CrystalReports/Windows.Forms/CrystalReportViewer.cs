// Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports): a control that shows the
// report set as its ReportSource, a page of text lines at a time. Controls(0) is the page, Controls(1) the tool bar
// (refresh and page buttons); the tool bar's image list holds a close glyph at 5 and a print glyph at 6 for buttons
// the caller adds.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private static readonly string[] Glyphs = { "R", "|<", "<", ">", ">|", "X", "P" };

        private readonly TextBox _page = new TextBox();
        private readonly ToolStrip _toolBar = new ToolStrip();
        private readonly ToolStripLabel _pageLabel = new ToolStripLabel();
        private List<List<string>> _pages = new List<List<string>>();
        private int _pageIndex;
        private object _reportSource;

        public CrystalReportViewer()
        {
            _page.Multiline = true;
            _page.ReadOnly = true;
            _page.WordWrap = false;
            _page.ScrollBars = ScrollBars.Both;
            _page.Font = new Font(FontFamily.GenericMonospace, 9f);
            _page.Dock = DockStyle.Fill;

            ImageList images = new ImageList();
            foreach (string glyph in Glyphs)
                images.Images.Add(DrawGlyph(glyph));
            _toolBar.ImageList = images;
            _toolBar.Dock = DockStyle.Top;
            _toolBar.Items.Add(Button("Refresh", 0, delegate { RefreshReport(); }));
            _toolBar.Items.Add(new ToolStripSeparator());
            _toolBar.Items.Add(Button("Go to First Page", 1, delegate { ShowPage(0); }));
            _toolBar.Items.Add(Button("Go to Previous Page", 2, delegate { ShowPage(_pageIndex - 1); }));
            _toolBar.Items.Add(Button("Go to Next Page", 3, delegate { ShowPage(_pageIndex + 1); }));
            _toolBar.Items.Add(Button("Go to Last Page", 4, delegate { ShowPage(_pages.Count - 1); }));
            _toolBar.Items.Add(new ToolStripSeparator());
            _toolBar.Items.Add(_pageLabel);

            Controls.Add(_page);
            Controls.Add(_toolBar);
        }

        /// <summary>
        /// These settings are only stored and nothing in this control reads them, whereas in
        /// Crystal Reports they show or hide the group tree, close and print buttons and filter the
        /// records shown.
        /// </summary>
        public int ActiveViewIndex { get; set; }

        public bool DisplayGroupTree { get; set; }

        public bool EnableDrillDown { get; set; }

        public string SelectionFormula { get; set; }

        public bool ShowCloseButton { get; set; }

        public bool ShowGroupTreeButton { get; set; }

        public bool ShowPrintButton { get; set; }

        public string ViewTimeSelectionFormula { get; set; }

        /// <summary>The report shown (a ReportDocument); setting it shows its first page.</summary>
        public object ReportSource
        {
            get { return _reportSource; }
            set
            {
                _reportSource = value;
                _pageIndex = 0;
                RefreshReport();
            }
        }

        /// <summary>Renders the report again from its data and formulas, staying on the current page.</summary>
        public void RefreshReport()
        {
            // Only a ReportDocument is rendered; any other source, such as a report file path,
            // which Crystal Reports would load, leaves the viewer with no pages.
            ReportDocument report = _reportSource as ReportDocument;
            _pages = report == null ? new List<List<string>>() : ReportWriter.ToPages(ReportWriter.ToLines(report.Title, report.Render()));
            ShowPage(_pageIndex);
        }

        private void ShowPage(int index)
        {
            _pageIndex = Math.Max(0, Math.Min(index, _pages.Count - 1));
            _page.Lines = _pages.Count == 0 ? new string[0] : _pages[_pageIndex].ToArray();
            _pageLabel.Text = _pages.Count == 0 ? string.Empty : "Page " + (_pageIndex + 1) + " of " + _pages.Count;
        }

        private static ToolStripButton Button(string toolTip, int imageIndex, EventHandler click)
        {
            ToolStripButton button = new ToolStripButton();
            button.ToolTipText = toolTip;
            button.ImageIndex = imageIndex;
            button.Click += click;
            return button;
        }

        private static Bitmap DrawGlyph(string glyph)
        {
            Bitmap image = new Bitmap(16, 16);
            using (Graphics graphics = Graphics.FromImage(image))
            using (Font font = new Font(FontFamily.GenericSansSerif, 7f, FontStyle.Bold))
            using (StringFormat centered = new StringFormat())
            {
                centered.Alignment = StringAlignment.Center;
                centered.LineAlignment = StringAlignment.Center;
                graphics.Clear(Color.Transparent);
                graphics.DrawString(glyph, font, Brushes.Black, new RectangleF(0, 0, 16, 16), centered);
            }
            return image;
        }
    }
}
