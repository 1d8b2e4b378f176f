// Part of the Aspose stand-in (the real library is not served): a small PDF writer that lays
// plain text lines out on A4 pages in Helvetica. The stand-ins use it where Aspose renders a
// document to PDF and no served package can, so the output is a valid PDF holding the text.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace Aspose.StandIn
{
    internal static class TextPdf
    {
        private const int LinesPerPage = 60;

        /// <summary>Writes the lines to the stream as a PDF; at least one (blank) page.</summary>
        public static void Write(Stream stream, IEnumerable<string> lines)
        {
            List<string> all = (lines ?? Enumerable.Empty<string>())
                .SelectMany(l => (l ?? string.Empty).Replace("\r\n", "\n").Split('\n'))
                .ToList();
            List<List<string>> pages = new List<List<string>>();
            for (int i = 0; i < all.Count; i += LinesPerPage)
                pages.Add(all.Skip(i).Take(LinesPerPage).ToList());
            if (pages.Count == 0)
                pages.Add(new List<string>());

            Encoding latin1 = Encoding.GetEncoding(1252);
            List<long> offsets = new List<long>();
            MemoryStream buffer = new MemoryStream();
            void Emit(string s) { byte[] b = latin1.GetBytes(s); buffer.Write(b, 0, b.Length); }
            void Obj(int number, string body) { offsets.Add(buffer.Position); Emit($"{number} 0 obj\n{body}\nendobj\n"); }

            Emit("%PDF-1.4\n%\u00e2\u00e3\u00cf\u00d3\n");
            int pageCount = pages.Count;
            string kids = string.Join(" ", Enumerable.Range(0, pageCount).Select(i => $"{4 + 2 * i} 0 R"));
            Obj(1, "<< /Type /Catalog /Pages 2 0 R >>");
            Obj(2, $"<< /Type /Pages /Kids [{kids}] /Count {pageCount} >>");
            Obj(3, "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>");
            for (int i = 0; i < pageCount; i++)
            {
                StringBuilder content = new StringBuilder("BT /F1 11 Tf 14 TL 50 800 Td\n");
                foreach (string line in pages[i])
                    content.Append('(').Append(Escape(line)).Append(") Tj T*\n");
                content.Append("ET");
                string text = content.ToString();
                Obj(4 + 2 * i, $"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents {5 + 2 * i} 0 R >>");
                Obj(5 + 2 * i, $"<< /Length {latin1.GetByteCount(text)} >>\nstream\n{text}\nendstream");
            }
            long xref = buffer.Position;
            StringBuilder table = new StringBuilder($"xref\n0 {offsets.Count + 1}\n0000000000 65535 f \n");
            foreach (long offset in offsets)
                table.Append(offset.ToString("D10", CultureInfo.InvariantCulture)).Append(" 00000 n \n");
            table.Append($"trailer\n<< /Size {offsets.Count + 1} /Root 1 0 R >>\nstartxref\n{xref}\n%%EOF\n");
            Emit(table.ToString());
            buffer.Position = 0;
            buffer.CopyTo(stream);
        }

        public static void Write(string path, IEnumerable<string> lines)
        {
            using (FileStream stream = File.Create(path))
                Write(stream, lines);
        }

        private static string Escape(string line)
            => line.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)").Replace("\t", "    ");
    }
}
