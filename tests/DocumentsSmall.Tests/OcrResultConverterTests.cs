using System.Collections.Generic;
using MELVANIA.Documents.OCR;
using Xunit;

namespace DocumentsSmall.Tests
{
    public class OcrResultConverterTests
    {
        [Fact]
        public void ToString_WritesOneLinePerRecognisedLineOfEveryResult()
        {
            IOcrResult first = new OcrResult("ignored", new List<IOcrLine> { new OcrLine("Dear Sir,"), new OcrLine("thank you.") });
            IOcrResult noLines = new OcrResult("page without lines");
            IOcrResult second = new OcrResult("x", new List<IOcrLine> { new OcrLine("Regards") });

            string text = new OcrResultConverter().ToString(new[] { first, noLines, second });

            Assert.Equal("Dear Sir,\r\nthank you.\r\nRegards\r\n".Replace("\r\n", System.Environment.NewLine), text);
            Assert.Equal(string.Empty, new OcrResultConverter().ToString(noLines));
        }
    }
}
