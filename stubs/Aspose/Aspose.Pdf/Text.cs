// Stand-in for Aspose.PDF's text classes and devices (the real library is not served): text is
// read through PdfPig, page images rendered through Docnet (pdfium).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace Aspose.Pdf.Text
{
    public class Font
    {
        internal Font(string fontName)
        {
            FontName = fontName;
        }

        public string FontName { get; }
    }

    public static class FontRepository
    {
        public static Font FindFont(string fontName) => new Font(fontName);
    }

    public class TextState
    {
        public Font Font { get; set; }
        public float FontSize { get; set; } = 12;
    }

    public class Position
    {
        public Position(double xIndent, double yIndent)
        {
            XIndent = xIndent;
            YIndent = yIndent;
        }

        public double XIndent { get; set; }
        public double YIndent { get; set; }
    }

    public class TextFragment : BaseParagraph
    {
        public TextFragment() : this(string.Empty) { }

        public TextFragment(string text)
        {
            Text = text;
        }

        public string Text { get; set; }
        public Position Position { get; set; }
        public Rectangle Rectangle { get; internal set; }
        public TextState TextState { get; } = new TextState();
        public Page Page { get; internal set; }
    }

    public class TextFragmentCollection : IEnumerable<TextFragment>
    {
        internal readonly List<TextFragment> Items = new List<TextFragment>();

        public int Count => Items.Count;

        public TextFragment this[int index] => Items[index - 1];

        public IEnumerator<TextFragment> GetEnumerator() => Items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class TextSearchOptions
    {
        public TextSearchOptions(bool isRegularExpressionUsed)
        {
            IsRegularExpressionUsed = isRegularExpressionUsed;
        }

        public bool IsRegularExpressionUsed { get; set; }
    }

    /// <summary>Finds a phrase (or every word) on the pages it visits.</summary>
    public class TextFragmentAbsorber
    {
        public TextFragmentAbsorber() { }

        public TextFragmentAbsorber(string phrase)
        {
            Phrase = phrase;
        }

        public TextFragmentAbsorber(string phrase, TextSearchOptions textSearchOptions) : this(phrase)
        {
            TextSearchOptions = textSearchOptions;
        }

        public string Phrase { get; set; }
        public TextSearchOptions TextSearchOptions { get; set; } = new TextSearchOptions(false);
        public TextFragmentCollection TextFragments { get; } = new TextFragmentCollection();

        public void Visit(Document document)
        {
            foreach (Page page in document.Pages) Visit(page);
        }

        public void Visit(Page page)
        {
            using (UglyToad.PdfPig.PdfDocument pdf = UglyToad.PdfPig.PdfDocument.Open(page.Owner.CurrentBytes()))
            {
                UglyToad.PdfPig.Content.Page pigPage = pdf.GetPage(page.Number);
                if (string.IsNullOrEmpty(Phrase))
                {
                    foreach (UglyToad.PdfPig.Content.Word word in pigPage.GetWords())
                        TextFragments.Items.Add(Fragment(page, word.Text, word.BoundingBox));
                    return;
                }
                string text = pigPage.Text;
                string pattern = TextSearchOptions?.IsRegularExpressionUsed == true ? Phrase : Regex.Escape(Phrase);
                foreach (Match match in Regex.Matches(text, pattern))
                {
                    List<UglyToad.PdfPig.Content.Letter> letters = pigPage.Letters.Skip(match.Index).Take(Math.Max(1, match.Length)).ToList();
                    UglyToad.PdfPig.Core.PdfRectangle box = letters.Count == 0 ? new UglyToad.PdfPig.Core.PdfRectangle()
                        : new UglyToad.PdfPig.Core.PdfRectangle(letters.Min(l => l.GlyphRectangle.Left), letters.Min(l => l.GlyphRectangle.Bottom), letters.Max(l => l.GlyphRectangle.Right), letters.Max(l => l.GlyphRectangle.Top));
                    TextFragments.Items.Add(Fragment(page, match.Value, box));
                }
            }
        }

        private static TextFragment Fragment(Page page, string text, UglyToad.PdfPig.Core.PdfRectangle box)
            => new TextFragment(text)
            {
                Page = page,
                Rectangle = new Rectangle(box.Left, box.Bottom, box.Right, box.Top),
                Position = new Position(box.Left, box.Bottom),
            };
    }

    public class TextAbsorber
    {
        public string Text { get; private set; } = string.Empty;

        public void Visit(Document document)
        {
            foreach (Page page in document.Pages) Visit(page);
        }

        public void Visit(Page page) => Text += page.ExtractText();
    }

    public class TextExtractionOptions
    {
        public enum TextFormattingMode { Pure, Raw, Flatten, MemorySaving }

        public TextExtractionOptions(TextFormattingMode formattingMode)
        {
            FormattingMode = formattingMode;
        }

        public TextFormattingMode FormattingMode { get; set; }
    }
}

namespace Aspose.Pdf.Devices
{
    public class Resolution
    {
        public Resolution(int value) : this(value, value) { }

        public Resolution(int valueX, int valueY)
        {
            X = valueX;
            Y = valueY;
        }

        public int X { get; }
        public int Y { get; }
    }

    /// <summary>Writes the text of a page.</summary>
    public class TextDevice
    {
        private readonly Encoding _encoding;

        public TextDevice() : this(null, Encoding.UTF8) { }

        public TextDevice(Text.TextExtractionOptions options, Encoding encoding)
        {
            _encoding = encoding ?? Encoding.UTF8;
        }

        public void Process(Page page, Stream output)
        {
            byte[] bytes = _encoding.GetBytes(page.ExtractText());
            output.Write(bytes, 0, bytes.Length);
        }

        public void Process(Page page, string outputFileName)
        {
            using (FileStream stream = File.Create(outputFileName)) Process(page, stream);
        }
    }

    /// <summary>Renders a page to JPEG through pdfium (Docnet).</summary>
    public class JpegDevice
    {
        private readonly Resolution _resolution;
        private readonly long _quality;

        public JpegDevice() : this(new Resolution(150), 100) { }

        public JpegDevice(Resolution resolution) : this(resolution, 100) { }

        public JpegDevice(Resolution resolution, int quality)
        {
            _resolution = resolution;
            _quality = quality;
        }

        public void Process(Page page, Stream output)
        {
            using (System.Drawing.Bitmap bitmap = Render(page, _resolution.X))
            {
                System.Drawing.Imaging.ImageCodecInfo jpeg = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders().First(c => c.FormatID == System.Drawing.Imaging.ImageFormat.Jpeg.Guid);
                System.Drawing.Imaging.EncoderParameters parameters = new System.Drawing.Imaging.EncoderParameters(1);
                parameters.Param[0] = new System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, _quality);
                bitmap.Save(output, jpeg, parameters);
            }
        }

        /// <summary>The page as a bitmap at the resolution (dots per inch).</summary>
        internal static System.Drawing.Bitmap Render(Page page, int resolution)
        {
            double scale = resolution / 72.0;
            using (Docnet.Core.Readers.IDocReader reader = Docnet.Core.DocLib.Instance.GetDocReader(page.Owner.CurrentBytes(), new Docnet.Core.Models.PageDimensions(scale)))
            using (Docnet.Core.Readers.IPageReader pageReader = reader.GetPageReader(page.Number - 1))
            {
                int width = pageReader.GetPageWidth(), height = pageReader.GetPageHeight();
                byte[] bgra = pageReader.GetImage(new Docnet.Core.Converters.NaiveTransparencyRemover(), Docnet.Core.Models.RenderFlags.RenderAnnotations);
                System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(width, height, System.Drawing.Imaging.PixelFormat.Format32bppArgb);
                System.Drawing.Imaging.BitmapData data = bitmap.LockBits(new System.Drawing.Rectangle(0, 0, width, height), System.Drawing.Imaging.ImageLockMode.WriteOnly, bitmap.PixelFormat);
                System.Runtime.InteropServices.Marshal.Copy(bgra, 0, data.Scan0, Math.Min(bgra.Length, data.Stride * height));
                bitmap.UnlockBits(data);
                return bitmap;
            }
        }

        public void Process(Page page, string outputFileName)
        {
            using (FileStream stream = File.Create(outputFileName)) Process(page, stream);
        }
    }
}
