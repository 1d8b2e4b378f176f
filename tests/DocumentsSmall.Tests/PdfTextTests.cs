using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using MELVANIA.Documents.Handlers;
using Xunit;

namespace DocumentsSmall.Tests
{
    public class PdfTextTests : IDisposable
    {
        private readonly string _path = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() + ".pdf");

        public void Dispose() => File.Delete(_path);

        /// <summary>A PDF with one line of Helvetica text per page.</summary>
        private static void WritePdf(string path, params string[] pages)
        {
            StringBuilder pdf = new StringBuilder("%PDF-1.4\n");
            List<int> offsets = new List<int>();
            void Obj(string body) { offsets.Add(pdf.Length); pdf.Append($"{offsets.Count} 0 obj\n{body}\nendobj\n"); }
            Obj("<< /Type /Catalog /Pages 2 0 R >>");
            Obj($"<< /Type /Pages /Kids [{string.Join(" ", pages.Select((p, i) => $"{4 + 2 * i} 0 R"))}] /Count {pages.Length} >>");
            Obj("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>");
            foreach (string page in pages)
            {
                string content = $"BT /F1 24 Tf 72 700 Td ({page}) Tj ET";
                Obj($"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents {offsets.Count + 2} 0 R >>");
                Obj($"<< /Length {content.Length} >>\nstream\n{content}\nendstream");
            }
            int xref = pdf.Length;
            pdf.Append($"xref\n0 {offsets.Count + 1}\n0000000000 65535 f \n");
            foreach (int offset in offsets) pdf.Append(offset.ToString("D10", CultureInfo.InvariantCulture)).Append(" 00000 n \n");
            pdf.Append($"trailer\n<< /Size {offsets.Count + 1} /Root 1 0 R >>\nstartxref\n{xref}\n%%EOF\n");
            File.WriteAllText(path, pdf.ToString(), Encoding.ASCII);
        }

        [Fact]
        public void ExtractText_OfPagesOneToTwo_ReturnsTheirTextInOrder()
        {
            WritePdf(_path, "Page one", "Page two", "Page three");
            using (var document = new MELVANIA.Documents.Pdf.DocNet.Document())
            {
                document.Load(_path);
                Assert.Equal("application/pdf", document.CurrentMimeType);

                string text = document.TextExtractionHandler.ExtractText(new TextExtractionOptions(new MELVANIA.Range(1, 2)));

                Assert.Equal("Page one" + Environment.NewLine + "Page two" + Environment.NewLine, text);
                // A range past the end is clamped to the last page.
                string last = document.TextExtractionHandler.ExtractText(new TextExtractionOptions(new MELVANIA.Range(3, 9)));
                Assert.Equal("Page three" + Environment.NewLine, last);
            }
        }

        [Fact]
        public void Save_IsNotAvailable()
        {
            using (var document = new MELVANIA.Documents.Pdf.DocNet.Document())
                Assert.Throws<NotImplementedException>(() => document.Save(new MemoryStream(), (MELVANIA.Documents.Saving.ISaveOptions)null));
        }
    }
}
