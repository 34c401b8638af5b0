// Part of the Crystal Reports stand-in (CrystalDecisions.CrystalReports.Engine): renders a report's rows as text
// lines (viewer, printer), an HTML document (Word and Excel exports) or a small hand-written PDF, and turns a Crystal
// record selection formula into a DataView row filter.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>A table of a rendered report: its column names and the text of its selected rows, in order.</summary>
    internal class ReportTable
    {
        public ReportTable(DataTable table, DataView view)
        {
            Name = table.TableName;
            Columns = new string[table.Columns.Count];
            for (int i = 0; i < Columns.Length; i++)
                Columns[i] = table.Columns[i].ColumnName;
            Rows = new List<string[]>();
            foreach (DataRowView row in view)
            {
                string[] cells = new string[Columns.Length];
                for (int i = 0; i < cells.Length; i++)
                    cells[i] = Convert.ToString(row[i], CultureInfo.CurrentCulture);
                Rows.Add(cells);
            }
        }

        public string Name { get; private set; }

        public string[] Columns { get; private set; }

        public List<string[]> Rows { get; private set; }
    }

    internal static class ReportWriter
    {
        public const int LinesPerPage = 60;

        private static readonly Regex FieldReference = new Regex(@"\{([^}.]+)\.([^}]+)\}");
        private static readonly Regex QuotedText = new Regex("\"([^\"]*)\"");

        /// <summary>
        /// "{Table.Field} = 1" becomes "[Field] = 1" (double-quoted text becomes single-quoted). Nothing when the
        /// formula is empty or names a field of another table.
        /// </summary>
        public static string ToRowFilter(string formula, string tableName)
        {
            if (string.IsNullOrEmpty(formula) || formula.Trim().Length == 0)
                return null;
            // Only {Table.Field} references and double-quoted strings are rewritten, and the rest
            // of the formula passes through unchanged, so it must already read as DataView filter
            // syntax; Crystal Reports instead evaluates its own formula language.
            MatchCollection fields = FieldReference.Matches(formula);
            if (fields.Count == 0)
                return null;
            foreach (Match field in fields)
            {
                if (!string.Equals(field.Groups[1].Value.Trim(), tableName, StringComparison.OrdinalIgnoreCase))
                    return null;
            }
            string filter = FieldReference.Replace(formula, m => "[" + m.Groups[2].Value.Trim() + "]");
            return QuotedText.Replace(filter, m => "'" + m.Groups[1].Value.Replace("'", "''") + "'");
        }

        /// <summary>The report as lines of text: its title, then each table with a header line and one line a row.</summary>
        public static List<string> ToLines(string title, IList<ReportTable> tables)
        {
            List<string> lines = new List<string> { title, new string('=', title.Length), string.Empty };
            foreach (ReportTable table in tables)
            {
                int[] widths = new int[table.Columns.Length];
                for (int i = 0; i < widths.Length; i++)
                {
                    widths[i] = table.Columns[i].Length;
                    foreach (string[] row in table.Rows)
                        widths[i] = Math.Max(widths[i], row[i].Length);
                }
                lines.Add(table.Name);
                lines.Add(JoinCells(table.Columns, widths));
                string[] rules = new string[widths.Length];
                for (int i = 0; i < widths.Length; i++)
                    rules[i] = new string('-', widths[i]);
                lines.Add(JoinCells(rules, widths));
                foreach (string[] row in table.Rows)
                    lines.Add(JoinCells(row, widths));
                if (table.Rows.Count == 0)
                    lines.Add("(no records)");
                lines.Add(string.Empty);
            }
            return lines;
        }

        private static string JoinCells(string[] cells, int[] widths)
        {
            StringBuilder text = new StringBuilder();
            for (int i = 0; i < cells.Length; i++)
            {
                if (i > 0)
                    text.Append("  ");
                text.Append(cells[i].Replace('\r', ' ').Replace('\n', ' ').Replace('\t', ' ').PadRight(widths[i]));
            }
            return text.ToString().TrimEnd();
        }

        /// <summary>The lines split into pages of LinesPerPage lines (at least one page).</summary>
        public static List<List<string>> ToPages(List<string> lines)
        {
            List<List<string>> pages = new List<List<string>>();
            for (int start = 0; start < lines.Count; start += LinesPerPage)
                pages.Add(lines.GetRange(start, Math.Min(LinesPerPage, lines.Count - start)));
            if (pages.Count == 0)
                pages.Add(new List<string>());
            return pages;
        }

        /// <summary>
        /// Word and Excel exports get this HTML document, which Export writes with a UTF-8
        /// preamble, and not the native Word and Excel files that Crystal Reports produces.
        /// </summary>
        public static string ToHtml(string title, IList<ReportTable> tables)
        {
            StringBuilder html = new StringBuilder();
            html.Append("<!DOCTYPE html>\r\n<html><head><meta charset=\"utf-8\"><title>").Append(WebUtility.HtmlEncode(title)).Append("</title></head>\r\n<body>\r\n");
            html.Append("<h1>").Append(WebUtility.HtmlEncode(title)).Append("</h1>\r\n");
            foreach (ReportTable table in tables)
            {
                html.Append("<h2>").Append(WebUtility.HtmlEncode(table.Name)).Append("</h2>\r\n<table border=\"1\" cellspacing=\"0\" cellpadding=\"2\">\r\n<tr>");
                foreach (string column in table.Columns)
                    html.Append("<th>").Append(WebUtility.HtmlEncode(column)).Append("</th>");
                html.Append("</tr>\r\n");
                foreach (string[] row in table.Rows)
                {
                    html.Append("<tr>");
                    foreach (string cell in row)
                        html.Append("<td>").Append(WebUtility.HtmlEncode(cell)).Append("</td>");
                    html.Append("</tr>\r\n");
                }
                html.Append("</table>\r\n");
            }
            html.Append("</body></html>\r\n");
            return html.ToString();
        }

        /// <summary>A PDF of the lines in Courier, LinesPerPage lines to a Letter page, the font shrunk to fit the longest line.</summary>
        public static byte[] ToPdf(string title, List<string> lines)
        {
            List<List<string>> pages = ToPages(lines);
            int longest = 1;
            foreach (string line in lines)
                longest = Math.Max(longest, line.Length);
            // The page layout takes nothing from a report design. It uses Courier at 12-point
            // leading from the top left of a 612 by 792 Letter page, with the size chosen so the
            // longest line fits 540 points at 0.6 em a character, clamped to 4 to 10 points; for
            // example, 120 characters give 540 / 72 = 7.5 pt. Crystal Reports lays out its pages
            // from the report file.
            float fontSize = Math.Max(4f, Math.Min(10f, 540f / (0.6f * longest)));

            MemoryStream pdf = new MemoryStream();
            List<long> offsets = new List<long>();
            int objects = 4 + 2 * pages.Count;
            Write(pdf, "%PDF-1.4\n");

            StringBuilder kids = new StringBuilder();
            for (int i = 0; i < pages.Count; i++)
                kids.Append(5 + 2 * i).Append(" 0 R ");
            WriteObject(pdf, offsets, "<< /Type /Catalog /Pages 2 0 R >>");
            WriteObject(pdf, offsets, "<< /Type /Pages /Kids [" + kids + "] /Count " + pages.Count + " >>");
            WriteObject(pdf, offsets, "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>");
            WriteObject(pdf, offsets, "<< /Title (" + PdfText(title) + ") /Producer (CrystalReports.StandIn) >>");
            for (int i = 0; i < pages.Count; i++)
            {
                StringBuilder content = new StringBuilder();
                content.Append("BT\n/F1 ").Append(fontSize.ToString("0.##", CultureInfo.InvariantCulture)).Append(" Tf\n12 TL\n36 756 Td\n");
                foreach (string line in pages[i])
                    content.Append('(').Append(PdfText(line)).Append(") Tj T*\n");
                content.Append("ET\n");
                WriteObject(pdf, offsets, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " + (6 + 2 * i) + " 0 R >>");
                WriteObject(pdf, offsets, "<< /Length " + content.Length + " >>\nstream\n" + content + "endstream");
            }

            long xref = pdf.Position;
            StringBuilder table = new StringBuilder();
            table.Append("xref\n0 ").Append(objects + 1).Append("\n0000000000 65535 f \n");
            foreach (long offset in offsets)
                table.Append(offset.ToString("D10", CultureInfo.InvariantCulture)).Append(" 00000 n \n");
            table.Append("trailer\n<< /Size ").Append(objects + 1).Append(" /Root 1 0 R /Info 4 0 R >>\nstartxref\n").Append(xref).Append("\n%%EOF\n");
            Write(pdf, table.ToString());
            return pdf.ToArray();
        }

        private static void WriteObject(MemoryStream pdf, List<long> offsets, string body)
        {
            offsets.Add(pdf.Position);
            Write(pdf, offsets.Count + " 0 obj\n" + body + "\nendobj\n");
        }

        /// <summary>One byte a character (Latin-1; anything beyond it becomes '?').</summary>
        private static void Write(MemoryStream pdf, string text)
        {
            foreach (char c in text)
                pdf.WriteByte(c > 255 ? (byte)'?' : (byte)c);
        }

        private static string PdfText(string text)
        {
            return text.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)").Replace('\r', ' ').Replace('\n', ' ');
        }
    }
}
