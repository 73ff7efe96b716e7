// Stand-in for the ComponentOne C1Report component (C1.C1Report, not served): a report with a name
// and data rows, rendered to a file as PDF (PDFsharp), HTML, text, RTF or an Excel sheet (BIFF2).
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;
using PdfSharp.WPFonts;

namespace C1.C1Report
{
    public enum FileFormatEnum { Excel, HTML, PDF, TextPaged, RTF }

    public class C1Report
    {
        public string ReportName { get; set; } = "";

        /// <summary>The report's rows; their columns are its fields.</summary>
        public DataTable Data { get; set; } = new DataTable();

        public void RenderToFile(string path, FileFormatEnum format)
        {
            switch (format)
            {
                case FileFormatEnum.PDF: RenderPdf(path); break;
                case FileFormatEnum.Excel: RenderSheet(path); break;
                case FileFormatEnum.HTML: File.WriteAllText(path, Html()); break;
                case FileFormatEnum.RTF: File.WriteAllText(path, Rtf()); break;
                default: File.WriteAllText(path, string.Join(Environment.NewLine, Lines().Select(l => string.Join("\t", l)))); break;
            }
        }

        /// <summary>The name, the field names, then each row's values as text.</summary>
        private string[][] Lines()
        {
            var cols = Data.Columns.Cast<DataColumn>().ToArray();
            return new[] { new[] { ReportName }, cols.Select(c => c.ColumnName).ToArray() }
                .Concat(Data.Rows.Cast<DataRow>().Select(r => cols.Select(c => Convert.ToString(r[c])).ToArray())).ToArray();
        }

        private string Html()
        {
            Func<string, string> h = WebUtility.HtmlEncode;
            var l = Lines();
            var sb = new StringBuilder($"<html><head><meta charset=\"utf-8\"><title>{h(ReportName)}</title></head><body>\n<h1>{h(ReportName)}</h1>\n<table border=\"1\">\n");
            sb.Append("<tr>" + string.Concat(l[1].Select(v => $"<th>{h(v)}</th>")) + "</tr>\n");
            foreach (var row in l.Skip(2)) sb.Append("<tr>" + string.Concat(row.Select(v => $"<td>{h(v)}</td>")) + "</tr>\n");
            return sb.Append("</table>\n</body></html>\n").ToString();
        }

        private string Rtf()
        {
            Func<string, string> e = s => string.Concat(s.Select(ch => ch == '\\' || ch == '{' || ch == '}' ? "\\" + ch : ch > 127 ? $"\\u{(short)ch}?" : ch.ToString()));
            var l = Lines();
            var sb = new StringBuilder(@"{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs20" + "\n{\\b\\fs28 " + e(ReportName) + "}\\par\n");
            foreach (var row in l.Skip(1)) sb.Append(string.Join("\\tab ", row.Select(e)) + "\\par\n");
            return sb.Append("}\n").ToString();
        }

        /// <summary>An Excel 2.1 worksheet (BIFF2: code page, one font, one cell format, the cells): the name in A1, the field names in row 2, then the rows; numbers as numbers.</summary>
        private void RenderSheet(string path)
        {
            var cols = Data.Columns.Cast<DataColumn>().ToArray();
            using (var w = new BinaryWriter(File.Create(path)))
            {
                Action<int, byte[]> rec = (id, body) => { w.Write((ushort)id); w.Write((ushort)body.Length); w.Write(body); };
                Func<int, int, byte[]> cell = (row, col) => BitConverter.GetBytes((ushort)row).Concat(BitConverter.GetBytes((ushort)col)).Concat(new byte[3]).ToArray();
                Action<int, int, string> label = (row, col, s) =>
                {
                    byte[] b = Encoding.GetEncoding(1252).GetBytes(s.Length > 255 ? s.Substring(0, 255) : s);
                    rec(0x0004, cell(row, col).Concat(new[] { (byte)b.Length }).Concat(b).ToArray());
                };
                rec(0x0009, new byte[] { 2, 0, 0x10, 0 });
                rec(0x0042, BitConverter.GetBytes((ushort)1252));
                rec(0x0031, new byte[] { 200, 0, 0, 0, 5 }.Concat(Encoding.ASCII.GetBytes("Arial")).ToArray());
                rec(0x0043, new byte[4]);
                label(0, 0, ReportName);
                for (int c = 0; c < cols.Length; c++) label(1, c, cols[c].ColumnName);
                for (int r = 0; r < Data.Rows.Count; r++)
                    for (int c = 0; c < cols.Length; c++)
                    {
                        object v = Data.Rows[r][c];
                        TypeCode t = Convert.GetTypeCode(v);
                        if (t >= TypeCode.SByte && t <= TypeCode.Decimal)
                            rec(0x0003, cell(r + 2, c).Concat(BitConverter.GetBytes(Convert.ToDouble(v))).ToArray());
                        else
                            label(r + 2, c, Convert.ToString(v));
                    }
                rec(0x000A, new byte[0]);
            }
        }

        private void RenderPdf(string path)
        {
            if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new PackageFonts();
            var l = Lines();
            var doc = new PdfDocument();
            doc.Info.Title = ReportName;
            var title = new XFont("Segoe WP", 14, XFontStyleEx.Bold);
            var font = new XFont("Segoe WP", 9, XFontStyleEx.Regular);
            const double margin = 40, line = 14;
            XGraphics g = null;
            double y = 0, width = 0;
            for (int i = 0; i < l.Length; i++)
            {
                if (g == null || y + line > doc.Pages[doc.PageCount - 1].Height.Point - margin)
                {
                    g?.Dispose();
                    var page = doc.AddPage();
                    g = XGraphics.FromPdfPage(page);
                    width = page.Width.Point - 2 * margin;
                    y = margin;
                }
                if (i == 0) { g.DrawString(l[0][0], title, XBrushes.Black, margin, y + 14); y += 2 * line; continue; }
                double colWidth = width / Math.Max(1, l[i].Length);
                for (int c = 0; c < l[i].Length; c++)
                {
                    var box = new XRect(margin + c * colWidth, y, colWidth - 4, line);
                    g.Save();
                    g.IntersectClip(box);
                    g.DrawString(l[i][c], font, XBrushes.Black, box, XStringFormats.TopLeft);
                    g.Restore();
                }
                y += line;
            }
            g.Dispose();
            doc.Save(path);
        }

        /// <summary>The fonts that come with PDFsharp, so no font of the machine is needed.</summary>
        private class PackageFonts : IFontResolver
        {
            public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic) => new FontResolverInfo(bold ? "SegoeWPBold" : "SegoeWP");

            public byte[] GetFont(string faceName) => faceName == "SegoeWPBold" ? FontDataHelper.SegoeWPBold : FontDataHelper.SegoeWP;
        }
    }
}
