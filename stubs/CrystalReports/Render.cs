// Stand-in for the Crystal Reports rendering and export engine: lays a report out as text lines, and writes it as PDF (through PDFsharp) or as a plain CSV spreadsheet.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace CrystalDecisions.CrystalReports.Engine
{
    internal sealed class RenderedReport
    {
        public const int LineWidth = 146;
        private const int MaxColumnWidth = 40;

        public string Title;
        public readonly List<string> Headings = new List<string>();
        public readonly List<DataTable> Tables = new List<DataTable>();

        public static string Cell(object value)
        {
            if (value == null || value is DBNull) return "";
            if (value is DateTime d)
                return d.TimeOfDay == TimeSpan.Zero ? d.ToString("d", CultureInfo.CurrentCulture) : d.ToString("g", CultureInfo.CurrentCulture);
            return Convert.ToString(value, CultureInfo.CurrentCulture).Replace("\r", " ").Replace("\n", " ");
        }

        /// <summary>The report as rows of cells: title, headings, then each table's name, column
        /// names and rows.</summary>
        public IEnumerable<string[]> Rows()
        {
            yield return new[] { Title };
            foreach (var h in Headings) yield return new[] { h };
            foreach (var t in Tables)
            {
                yield return new string[0];
                yield return new[] { t.TableName };
                yield return t.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray();
                foreach (DataRow r in t.Rows)
                    yield return r.ItemArray.Select(Cell).ToArray();
            }
        }

        /// <summary>The report as text lines. A table wider than a line is cut into bands of
        /// columns, each row taking one line a band.</summary>
        public List<string> Lines()
        {
            var lines = new List<string> { Title };
            lines.AddRange(Headings);
            foreach (var t in Tables)
            {
                lines.Add("");
                lines.Add(t.TableName);
                var names = t.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray();
                var rows = t.Rows.Cast<DataRow>().Select(r => r.ItemArray.Select(Cell).ToArray()).ToList();
                // Column widths come from the data, capped at 40 characters, and longer cells are
                // cut; Crystal Reports lays fields out at their designed widths.
                var widths = names.Select((n, i) => Math.Min(MaxColumnWidth, rows.Select(r => r[i].Length).Concat(new[] { n.Length }).Max())).ToArray();
                var bands = new List<List<int>> { new List<int>() };
                int used = 0;
                for (int i = 0; i < names.Length; i++)
                {
                    if (used > 0 && used + widths[i] > LineWidth) { bands.Add(new List<int>()); used = 2; }
                    bands[bands.Count - 1].Add(i);
                    used += widths[i] + 1;
                }
                Func<string[], IEnumerable<string>> format = cells => bands.Select((b, k) =>
                    (k > 0 ? "  " : "") + string.Join(" ", b.Select(i => Fit(cells[i], widths[i]))).TrimEnd());
                lines.AddRange(format(names));
                lines.Add(new string('-', Math.Min(LineWidth, widths.Sum() + widths.Length)));
                foreach (var r in rows) lines.AddRange(format(r));
            }
            return lines;
        }

        private static string Fit(string s, int width) => s.Length > width ? s.Substring(0, width) : s.PadRight(width);
    }

    internal static class SpreadsheetWriter
    {
        /// <summary>
        /// Excel export here is comma-separated text with a UTF-8 byte order mark, where Crystal
        /// Reports writes an Excel workbook.
        /// </summary>
        public static byte[] Write(RenderedReport report)
        {
            var sb = new StringBuilder();
            foreach (var row in report.Rows())
                sb.Append(string.Join(",", row.Select(Quote))).Append("\r\n");
            return new UTF8Encoding(true).GetPreamble().Concat(Encoding.UTF8.GetBytes(sb.ToString())).ToArray();
        }

        private static string Quote(string s) =>
            s.IndexOfAny(new[] { ',', '"', '\r', '\n' }) >= 0 ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;
    }

    internal static class PdfWriter
    {
        private const double Margin = 36, FontSize = 8, LineHeight = 10;
        private static readonly object Gate = new object();

        /// <summary>Writes the report's lines on landscape Letter pages; pages outside
        /// startPage..endPage are left out when either is above 0.</summary>
        public static byte[] Write(RenderedReport report, int startPage, int endPage)
        {
            lock (Gate)
            {
                if (GlobalFontSettings.FontResolver == null)
                    GlobalFontSettings.FontResolver = new DejaVuFontResolver();
            }
            var lines = report.Lines();
            using (var doc = new PdfDocument())
            {
                doc.Info.Title = report.Title;
                var font = new XFont(DejaVuFontResolver.Family, FontSize, XFontStyleEx.Regular, new XPdfFontOptions(PdfFontEncoding.WinAnsi));
                int perPage = 0, pageNo = 0;
                for (int start = 0; start < lines.Count; start += perPage)
                {
                    pageNo++;
                    var page = new PdfPage();
                    // Every page is landscape Letter whatever the report's page setup, which
                    // Crystal Reports would follow.
                    page.Size = PdfSharp.PageSize.Letter;
                    page.Orientation = PdfSharp.PageOrientation.Landscape;
                    perPage = (int)((page.Height.Point - 2 * Margin) / LineHeight);
                    if ((startPage > 0 && pageNo < startPage) || (endPage > 0 && pageNo > endPage)) continue;
                    doc.AddPage(page);
                    using (var gfx = XGraphics.FromPdfPage(page))
                    {
                        for (int i = start; i < Math.Min(lines.Count, start + perPage); i++)
                            if (lines[i].Length > 0)
                                gfx.DrawString(lines[i], font, XBrushes.Black, Margin, Margin + (i - start + 1) * LineHeight);
                    }
                }
                using (var ms = new MemoryStream())
                {
                    doc.Save(ms, false);
                    return ms.ToArray();
                }
            }
        }
    }

    /// <summary>PDFsharp finds no fonts by itself off Windows: this gives it DejaVu Sans Mono from
    /// Debian's fonts-dejavu-core.</summary>
    internal sealed class DejaVuFontResolver : IFontResolver
    {
        public const string Family = "DejaVu Sans Mono";
        private const string Folder = "/usr/share/fonts/truetype/dejavu";

        public FontResolverInfo ResolveTypeface(string familyName, bool isBold, bool isItalic) =>
            new FontResolverInfo(isBold ? "DejaVuSansMono-Bold" : "DejaVuSansMono");

        public byte[] GetFont(string faceName) => File.ReadAllBytes(Path.Combine(Folder, faceName + ".ttf"));
    }
}
