using System;
using System.IO;
using System.Text;
using MELVANIA.Documents.Saving;
using Xunit;

namespace DocumentsSmall.Tests
{
    public class CadDocumentTests : IDisposable
    {
        private readonly string _folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());

        public CadDocumentTests() => Directory.CreateDirectory(_folder);

        public void Dispose() => Directory.Delete(_folder, true);

        [Fact]
        public void Save_AsPdf_WritesAPdfAndRefusesOtherFormats()
        {
            string drawing = Path.Combine(_folder, "plan.svg");
            File.WriteAllText(drawing, "<svg xmlns=\"http://www.w3.org/2000/svg\" width=\"10\" height=\"10\"/>");
            using (var document = new MELVANIA.Documents.CAD.Atlanta.Document())
            {
                document.Load(drawing, "image/svg+xml");

                string pdf = Path.Combine(_folder, "plan.pdf");
                document.Save(pdf);
                Assert.StartsWith("%PDF", Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 4));

                Assert.Throws<SaveFormatNotSupportedException>(() => document.Save(Path.Combine(_folder, "plan.html")));
            }
        }
    }
}
