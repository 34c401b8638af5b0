// Stand-in for CrystalDecisions.CrystalReports.Engine.ReportDocument and ReportClass (Crystal Reports).
// A plain report engine: a report shows the tables of the data given by SetDataSource, each filtered by the record
// selection formulas (its own and its subreports') that name it and ordered by the sort fields set on it. It is
// shown by CrystalReportViewer, written to a file by Export and printed by PrintToPrinter (System.Drawing.Printing).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Text;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        private IList<DataTable> _tables;
        private Database _database;
        private readonly DataDefinition _dataDefinition = new DataDefinition();
        private readonly ReportDefinition _reportDefinition = new ReportDefinition();
        private readonly PrintOptions _printOptions = new PrintOptions();
        private readonly ExportOptions _exportOptions = new ExportOptions();
        private readonly Dictionary<string, ReportDocument> _subreports = new Dictionary<string, ReportDocument>(StringComparer.OrdinalIgnoreCase);
        private readonly ReportDocument _owner;
        private readonly string _subreportName;

        public ReportDocument()
        {
        }

        private ReportDocument(ReportDocument owner, string subreportName)
        {
            _owner = owner;
            _subreportName = subreportName;
        }

        /// <summary>A Crystal-style filter, e.g. "{StatusPrintPage.Id} = 1", on the rows of the table it names.</summary>
        public string RecordSelectionFormula { get; set; }

        /// <summary>The tables of the data given by SetDataSource; Nothing until data is given.</summary>
        public Database Database
        {
            get { return _database; }
        }

        public DataDefinition DataDefinition
        {
            get { return _dataDefinition; }
        }

        public ReportDefinition ReportDefinition
        {
            get { return _reportDefinition; }
        }

        public PrintOptions PrintOptions
        {
            get { return _printOptions; }
        }

        public ExportOptions ExportOptions
        {
            get { return _exportOptions; }
        }

        public void SetDataSource(DataSet dataSet)
        {
            List<DataTable> tables = new List<DataTable>();
            foreach (DataTable table in dataSet.Tables)
                tables.Add(table);
            _tables = tables;
            _database = new Database(tables);
        }

        /// <summary>The subreport of that name: it shows the main report's table of the same name.</summary>
        public ReportDocument OpenSubreport(string subreportName)
        {
            ReportDocument subreport;
            if (!_subreports.TryGetValue(subreportName, out subreport))
            {
                subreport = new ReportDocument(this, subreportName);
                _subreports.Add(subreportName, subreport);
            }
            return subreport;
        }

        /// <summary>Writes the report to ExportOptions.DestinationOptions' file: PDF, or an HTML document for Word and Excel.</summary>
        public void Export()
        {
            DiskFileDestinationOptions destination = _exportOptions.DestinationOptions as DiskFileDestinationOptions;
            if (destination == null || string.IsNullOrEmpty(destination.DiskFileName))
                throw new InvalidOperationException("ExportOptions.DestinationOptions names no disk file to export to.");

            IList<ReportTable> tables = Render();
            byte[] content;
            if (_exportOptions.ExportFormatType == ExportFormatType.PortableDocFormat)
            {
                content = ReportWriter.ToPdf(Title, ReportWriter.ToLines(Title, tables));
            }
            else
            {
                byte[] preamble = Encoding.UTF8.GetPreamble();
                byte[] html = Encoding.UTF8.GetBytes(ReportWriter.ToHtml(Title, tables));
                content = new byte[preamble.Length + html.Length];
                preamble.CopyTo(content, 0);
                html.CopyTo(content, preamble.Length);
            }
            File.WriteAllBytes(destination.DiskFileName, content);
        }

        /// <summary>Prints the report on PrintOptions.PrinterName (the default printer when empty); pages 0, 0 print all.</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            List<string> lines = ReportWriter.ToLines(Title, Render());
            string longest = string.Empty;
            foreach (string text in lines)
                if (text.Length > longest.Length)
                    longest = text;
            Font font = null;
            using (PrintDocument document = new PrintDocument())
            {
                document.DocumentName = Title;
                if (_printOptions.PrinterName.Length > 0)
                    document.PrinterSettings.PrinterName = _printOptions.PrinterName;
                document.PrinterSettings.Copies = (short)nCopies;
                document.PrinterSettings.Collate = collated;

                int page = 0;
                int line = 0;
                bool started = false;
                document.PrintPage += delegate (object sender, PrintPageEventArgs e)
                {
                    // Laid out in points: Mono's printer Graphics places text in points whatever its page unit (the
                    // margins are in hundredths of an inch). Courier 9 pt, smaller when the longest line is wider.
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    RectangleF margins = new RectangleF(e.MarginBounds.X * 0.72f, e.MarginBounds.Y * 0.72f, e.MarginBounds.Width * 0.72f, e.MarginBounds.Height * 0.72f);
                    if (font == null)
                        using (Font standard = new Font(FontFamily.GenericMonospace, 9f))
                            font = new Font(FontFamily.GenericMonospace, Math.Max(4f, Math.Min(9f, 9f * margins.Width / Math.Max(1f, e.Graphics.MeasureString(longest, standard).Width))));
                    float height = font.GetHeight(e.Graphics);
                    int perPage = Math.Max(1, (int)(margins.Height / height));
                    if (!started && startPageN > 1)
                    {
                        page = startPageN - 1;
                        line = page * perPage;
                    }
                    started = true;
                    float y = margins.Top;
                    for (int i = 0; i < perPage && line < lines.Count; i++, line++)
                    {
                        e.Graphics.DrawString(lines[line], font, Brushes.Black, margins.Left, y);
                        y += height;
                    }
                    page++;
                    e.HasMorePages = line < lines.Count && (endPageN <= 0 || page < endPageN);
                };
                document.Print();
            }
            if (font != null)
                font.Dispose();
        }

        /// <summary>The report's name as shown above its rows.</summary>
        internal virtual string Title
        {
            get { return _owner != null ? _subreportName : GetType().Name; }
        }

        /// <summary>The tables this report shows (a subreport: its own table only), filtered and sorted.</summary>
        internal IList<ReportTable> Render()
        {
            ReportDocument main = _owner ?? this;
            if (main._tables == null)
                throw new InvalidOperationException("The report '" + main.Title + "' has no data: SetDataSource was not called.");

            List<ReportTable> result = new List<ReportTable>();
            foreach (DataTable table in main._tables)
            {
                if (_owner != null && !string.Equals(table.TableName, _subreportName, StringComparison.OrdinalIgnoreCase))
                    continue;
                DataView view = new DataView(table);
                view.RowFilter = main.RowFilterFor(table.TableName);
                view.Sort = main.SortFor(table);
                result.Add(new ReportTable(table, view));
            }
            return result;
        }

        private string RowFilterFor(string tableName)
        {
            List<string> formulas = new List<string> { RecordSelectionFormula };
            foreach (ReportDocument subreport in _subreports.Values)
                formulas.Add(subreport.RecordSelectionFormula);

            List<string> filters = new List<string>();
            foreach (string formula in formulas)
            {
                string filter = ReportWriter.ToRowFilter(formula, tableName);
                if (filter != null)
                    filters.Add("(" + filter + ")");
            }
            return string.Join(" AND ", filters.ToArray());
        }

        private string SortFor(DataTable table)
        {
            List<string> keys = new List<string>();
            foreach (SortField sortField in _dataDefinition.SortFields.Items)
            {
                if (sortField.Field != null && sortField.Field.Table.Data == table)
                    keys.Add("[" + sortField.Field.ColumnName + "]" + (sortField.SortDirection == SortDirection.DescendingOrder ? " DESC" : " ASC"));
            }
            return string.Join(", ", keys.ToArray());
        }
    }

    /// <summary>A report made by a class of its own (e.g. one generated for a report file).</summary>
    public class ReportClass : ReportDocument
    {
        public ReportClass()
        {
        }

        /// <summary>The report file the class stands for; its name titles the report.</summary>
        public virtual string ResourceName { get; set; }

        internal override string Title
        {
            get { return string.IsNullOrEmpty(ResourceName) ? base.Title : Path.GetFileNameWithoutExtension(ResourceName); }
        }
    }
}
