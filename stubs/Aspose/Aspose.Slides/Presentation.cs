// Stand-in for Aspose.Slides (the real library is not served). No served package renders slides,
// so a presentation keeps its bytes and, for PPTX, the text of its slides (DocumentFormat.OpenXml):
// saving as PPT/PPTX writes the bytes back, PDF writes the slide text as pages, HTML as sections.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using DocumentFormat.OpenXml.Packaging;

namespace Aspose.Slides
{
    public class License
    {
        /// <summary>Takes the licence and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(Stream stream) { }
    }

    public enum LoadFormat { Auto, Ppt, Pps, Pptx, Ppsx, Odp, Unknown }

    public enum SourceFormat { Unknown, Ppt, Pptx, Odp }

    public class InvalidPasswordException : Exception
    {
        public InvalidPasswordException(string message) : base(message) { }
    }

    public class LoadOptions
    {
        public LoadOptions() : this(LoadFormat.Auto) { }

        public LoadOptions(LoadFormat loadFormat)
        {
            LoadFormat = loadFormat;
        }

        public LoadFormat LoadFormat { get; }

        public string Password { get; set; }
    }

    public class DocumentProperties
    {
        public string Author { get; set; }
        public string Title { get; set; }
        public DateTime CreatedTime { get; set; }

        /// <summary>A property by its name (Author, Title, CreatedTime); null for another name.</summary>
        public object this[string name]
        {
            get
            {
                switch ((name ?? string.Empty).ToLowerInvariant())
                {
                    case "author": return Author;
                    case "title": return Title;
                    case "createdtime": return CreatedTime;
                    default: return null;
                }
            }
        }
    }

    public class Presentation : IDisposable
    {
        private readonly byte[] _data;
        private readonly List<string> _slideTexts = new List<string>();
        internal readonly List<string> TextFrames = new List<string>();

        public Presentation() : this(new MemoryStream(), new LoadOptions()) { }

        public Presentation(string file, LoadOptions loadOptions) : this(new MemoryStream(File.ReadAllBytes(file)), loadOptions) { }

        public Presentation(Stream stream, LoadOptions loadOptions)
        {
            using (MemoryStream memory = new MemoryStream())
            {
                stream.CopyTo(memory);
                _data = memory.ToArray();
            }
            bool zip = _data.Length > 4 && _data[0] == 0x50 && _data[1] == 0x4B;
            bool ole = _data.Length > 4 && _data[0] == 0xD0 && _data[1] == 0xCF;
            SourceFormat = zip ? SourceFormat.Pptx : ole ? SourceFormat.Ppt : SourceFormat.Unknown;
            if (zip)
                ReadOpenXml();
            else if (ole && !string.IsNullOrEmpty(loadOptions?.Password))
                throw new InvalidPasswordException("The password is not valid for this presentation.");
        }

        private void ReadOpenXml()
        {
            using (PresentationDocument document = PresentationDocument.Open(new MemoryStream(_data), false))
            {
                DocumentProperties.Author = document.PackageProperties.Creator;
                DocumentProperties.Title = document.PackageProperties.Title;
                DocumentProperties.CreatedTime = document.PackageProperties.Created ?? DateTime.MinValue;
                PresentationPart presentation = document.PresentationPart;
                IEnumerable<string> ids = presentation?.Presentation?.SlideIdList?.Elements<DocumentFormat.OpenXml.Presentation.SlideId>().Select(s => s.RelationshipId?.Value) ?? Enumerable.Empty<string>();
                foreach (string id in ids)
                {
                    SlidePart slide = (SlidePart)presentation.GetPartById(id);
                    // The paragraphs of one text body (a shape's or a table cell's) make a text frame.
                    List<string> frames = slide.Slide.Descendants<DocumentFormat.OpenXml.Drawing.Paragraph>().GroupBy(p => p.Parent)
                        .Select(g => string.Join(Environment.NewLine, g.Select(p => string.Concat(p.Descendants<DocumentFormat.OpenXml.Drawing.Text>().Select(t => t.Text))))).ToList();
                    TextFrames.AddRange(frames);
                    _slideTexts.Add(string.Join(Environment.NewLine, frames));
                }
            }
        }

        public SourceFormat SourceFormat { get; }

        public DocumentProperties DocumentProperties { get; } = new DocumentProperties();

        public void Save(string fname, Export.SaveFormat format) => Save(fname, format, null);

        public void Save(string fname, Export.SaveFormat format, Export.ISaveOptions options)
        {
            using (FileStream stream = File.Create(fname))
                Save(stream, format, options);
        }

        public void Save(Stream stream, Export.SaveFormat format) => Save(stream, format, null);

        public void Save(Stream stream, Export.SaveFormat format, Export.ISaveOptions options)
        {
            switch (format)
            {
                case Export.SaveFormat.Pdf:
                    StandIn.TextPdf.Write(stream, _slideTexts.SelectMany((t, i) => new[] { $"Slide {i + 1}", t, string.Empty }));
                    break;
                case Export.SaveFormat.Html:
                    StringBuilder html = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body>");
                    foreach (string text in _slideTexts)
                        html.Append("<div class=\"slide\"><p>").Append(WebUtility.HtmlEncode(text).Replace(Environment.NewLine, "</p><p>")).Append("</p></div>");
                    byte[] bytes = Encoding.UTF8.GetBytes(html.Append("</body></html>").ToString());
                    stream.Write(bytes, 0, bytes.Length);
                    break;
                default:
                    stream.Write(_data, 0, _data.Length);
                    break;
            }
        }

        public void Dispose() { }
    }
}

namespace Aspose.Slides
{
    public interface ITextFrame
    {
        string Text { get; }
    }

    internal class TextFrame : ITextFrame
    {
        public TextFrame(string text) => Text = text;
        public string Text { get; }
    }
}

namespace Aspose.Slides.Util
{
    public static class SlideUtil
    {
        /// <summary>The text frames of the slides, in slide order; the stand-in reads no master slides.</summary>
        public static ITextFrame[] GetAllTextFrames(Presentation pres, bool withMasters) => pres.TextFrames.Select(t => (ITextFrame)new TextFrame(t)).ToArray();
    }
}

namespace Aspose.Slides.Export
{
    public enum SaveFormat { Ppt, Pptx, Pdf, Html, Odp }

    public enum PdfCompliance { Pdf15, PdfA1b }

    public interface ISaveOptions { }

    public class PdfOptions : ISaveOptions
    {
        public PdfCompliance Compliance { get; set; }
        public bool EmbedFullFonts { get; set; }
    }

    public class HtmlOptions : ISaveOptions { }

    public class PptOptions : ISaveOptions { }

    public class PptxOptions : ISaveOptions { }
}
