// Stand-in for Aspose.PDF's Document (the real library is not served). The PDF is read, changed
// and written through PDFsharp: pages (add, delete, import), document info, embedded files,
// outlines, form field values, web links, page stamps (letterheads) and text paragraphs. Text and images are read
// through PdfPig. Conversion to PDF/A and optimisation are not available: the format is recorded
// and the file written as PDFsharp writes it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using PdfSharp.Drawing;
using PdfSharp.Pdf.AcroForms;
using PdfSharp.Pdf.IO;

namespace Aspose.Pdf
{
    public class Document : IDisposable
    {
        internal PdfSharp.Pdf.PdfDocument Pdf;
        private byte[] _bytes;

        static Document()
        {
            SystemFontResolver.Install();
        }

        public Document()
        {
            Pdf = new PdfSharp.Pdf.PdfDocument();
            Init();
        }

        public Document(string filename) : this(filename, (string)null) { }

        public Document(string filename, string password) : this(File.ReadAllBytes(filename), password) { FileName = filename; }

        public Document(string filename, LoadOptions options) : this(filename) { }

        public Document(Stream input) : this(input, (string)null) { }

        public Document(Stream input, string password) : this(ReadAll(input), password) { }

        public Document(Stream input, LoadOptions options) : this(input) { }

        private Document(byte[] data, string password)
        {
            IsEncrypted = !string.IsNullOrEmpty(password) || Encoding.ASCII.GetString(data).Contains("/Encrypt");
            try
            {
                // PDFsharp changes a protected PDF only when it is opened with the owner password: pdfium
                // (Docnet) opens it with the user or the owner password and writes it without its protection,
                // and the document goes on from that copy, which PDFsharp and PdfPig open without a password.
                if (IsEncrypted) data = Docnet.Core.DocLib.Instance.Unlock(data, password ?? string.Empty);
                Pdf = PdfReader.Open(new MemoryStream(data), PdfDocumentOpenMode.Modify);
            }
            catch (PdfReaderException ex) when (ex.Message.IndexOf("password", StringComparison.OrdinalIgnoreCase) >= 0)
            {
                throw new InvalidPasswordException(ex.Message, ex);
            }
            catch (Exception ex) when (ex.Message.IndexOf("password", StringComparison.OrdinalIgnoreCase) >= 0)
            {
                throw new InvalidPasswordException(ex.Message, ex);
            }
            catch (Exception ex) when (!(ex is InvalidPasswordException))
            {
                throw new PdfException("Cannot open the PDF: " + ex.Message, ex);
            }
            _bytes = data;
            Init();
            ReadEmbeddedFiles(data);
        }

        private static byte[] ReadAll(Stream input)
        {
            if (input.CanSeek) input.Position = 0;
            using (MemoryStream memory = new MemoryStream())
            {
                input.CopyTo(memory);
                return memory.ToArray();
            }
        }

        private void Init()
        {
            Pages = new PageCollection(this);
            PdfSharp.Pdf.PdfDocumentInformation info = Pdf.Info;
            Info.Author = info.Author;
            Info.Title = info.Title;
            Info.Subject = info.Subject;
            Info.Keywords = info.Keywords;
            Info.Creator = info.Creator;
            Info.Producer = info.Producer;
            Info.CreationDate = info.CreationDate;
            Info.ModDate = info.ModificationDate;
            PdfFormat = Pdf.Version >= 17 ? PdfFormat.v_1_7 : Pdf.Version == 16 ? PdfFormat.v_1_6 : Pdf.Version == 15 ? PdfFormat.v_1_5 : Pdf.Version == 13 ? PdfFormat.v_1_3 : PdfFormat.v_1_4;
            Form = new Form(this);
            foreach (PdfSharp.Pdf.PdfOutline outline in Pdf.Outlines)
                Outlines.Add(ReadOutline(outline));
        }

        private OutlineItemCollection ReadOutline(PdfSharp.Pdf.PdfOutline outline)
        {
            OutlineItemCollection item = new OutlineItemCollection(Outlines) { Title = outline.Title, Open = outline.Opened };
            foreach (PdfSharp.Pdf.PdfOutline child in outline.Outlines) item.Add(ReadOutline(child));
            return item;
        }

        public PageCollection Pages { get; private set; }

        public DocumentInfo Info { get; } = new DocumentInfo();

        public Metadata Metadata { get; } = new Metadata();

        public EmbeddedFileCollection EmbeddedFiles { get; } = new EmbeddedFileCollection();

        /// <summary>The files of a PDF portfolio; null for an ordinary PDF.</summary>
        public EmbeddedFileCollection Collection { get; internal set; }

        public Form Form { get; private set; }

        public OutlineCollection Outlines { get; } = new OutlineCollection();

        public Annotations.PdfAction OpenAction { get; set; }

        public PdfFormat PdfFormat { get; private set; }

        /// <summary>The path the document was loaded from; empty for a stream or a new document.</summary>
        public string FileName { get; private set; } = string.Empty;

        /// <summary>Document-level JavaScript by name (the names tree of the catalog).</summary>
        public JavaScriptCollection JavaScript { get; } = new JavaScriptCollection();

        public bool IsEncrypted { get; }

        public bool OptimizeSize { get; set; }

        public bool IsPdfaCompliant => PdfFormat <= PdfFormat.PDF_A_3U;

        /// <summary>The bytes of the document as last saved or loaded, for PdfPig.</summary>
        internal byte[] CurrentBytes()
        {
            if (_bytes == null || Pages.Dirty)
            {
                using (MemoryStream memory = new MemoryStream())
                {
                    WritePdf(memory);
                    _bytes = memory.ToArray();
                }
                Pages.Dirty = false;
            }
            return _bytes;
        }

        public bool Convert(PdfFormatConversionOptions options)
        {
            PdfFormat = options.Format;
            return true;
        }

        public bool Convert(string outputLogFileName, PdfFormat format, ConvertErrorAction action) => Convert(new PdfFormatConversionOptions(outputLogFileName, format, action));

        public bool Convert(Stream outputLog, PdfFormat format, ConvertErrorAction action) => Convert(new PdfFormatConversionOptions(format) { LogStream = outputLog, ErrorAction = action });

        /// <summary>
        /// OCR callback form: each page, rendered at 300 dpi, goes to the callback, which gives the page's
        /// hOCR (or null); the words it names are laid on the page as invisible text in their boxes.
        /// </summary>
        public bool Convert(Func<System.Drawing.Image, string> callback)
        {
            List<Page> pages = Pages.ToList();
            List<(string Hocr, int Width, int Height)> results = new List<(string, int, int)>();
            foreach (Page page in pages)
                using (System.Drawing.Bitmap image = Devices.JpegDevice.Render(page, 300))
                    results.Add((callback(image), image.Width, image.Height));
            for (int i = 0; i < pages.Count; i++)
                if (!string.IsNullOrEmpty(results[i].Hocr)) pages[i].AddHocrText(results[i].Hocr, results[i].Width, results[i].Height);
            return true;
        }

        public void Optimize() { }

        public void OptimizeResources() { }

        public void OptimizeResources(Optimization.OptimizationOptions options) { }

        public void FreeMemory() { }

        public void Flatten() => Form.Fields.Clear();

        public void Save(string outputFileName)
        {
            using (FileStream stream = File.Create(outputFileName))
                Save(stream);
        }

        public void Save(Stream outputStream) => Save(outputStream, new PdfSaveOptions());

        public void Save(string outputFileName, SaveOptions options)
        {
            using (FileStream stream = File.Create(outputFileName))
                Save(stream, options);
        }

        public void Save(string outputFileName, SaveFormat format) => Save(outputFileName, format == SaveFormat.Html ? (SaveOptions)new HtmlSaveOptions() : new PdfSaveOptions());

        /// <summary>Options given as an object (as converted save options are): SaveOptions or a SaveFormat.</summary>
        public void Save(Stream outputStream, object options)
        {
            if (options is SaveFormat format) Save(outputStream, format);
            else Save(outputStream, options as SaveOptions ?? new PdfSaveOptions());
        }

        public void Save(string outputFileName, object options)
        {
            if (options is SaveFormat format) Save(outputFileName, format);
            else Save(outputFileName, options as SaveOptions ?? new PdfSaveOptions());
        }

        public void Save(Stream outputStream, SaveFormat format) => Save(outputStream, format == SaveFormat.Html ? (SaveOptions)new HtmlSaveOptions() : new PdfSaveOptions());

        public void Save(Stream outputStream, SaveOptions options)
        {
            if (options is HtmlSaveOptions)
            {
                StringBuilder html = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body>");
                foreach (Page page in Pages)
                    html.Append("<div class=\"page\"><pre>").Append(System.Net.WebUtility.HtmlEncode(page.ExtractText())).Append("</pre></div>");
                byte[] bytes = Encoding.UTF8.GetBytes(html.Append("</body></html>").ToString());
                outputStream.Write(bytes, 0, bytes.Length);
                return;
            }
            WritePdf(outputStream);
        }

        private void WritePdf(Stream outputStream)
        {
            PdfSharp.Pdf.PdfDocumentInformation info = Pdf.Info;
            if (Info.Author != null) info.Author = Info.Author;
            if (Info.Title != null) info.Title = Info.Title;
            if (Info.Subject != null) info.Subject = Info.Subject;
            if (Info.Keywords != null) info.Keywords = Info.Keywords;
            if (Info.Creator != null) info.Creator = Info.Creator;
            if (Info.CreationDate != DateTime.MinValue) info.CreationDate = Info.CreationDate;
            Form.WriteValues();
            foreach (Page page in Pages) page.WriteAnnotations();
            // The embedded files are written anew from the collection each time (PDFsharp starts a new
            // EmbeddedFiles name tree with the first one): those loaded and those added alike.
            foreach (FileSpecification file in EmbeddedFiles.Files.Where(f => f.Contents != null))
            {
                if (file.Contents.CanSeek) file.Contents.Position = 0;
                // PDFsharp closes the stream it is given: it gets a copy, the specification keeps its content.
                Pdf.AddEmbeddedFile(file.Name ?? "attachment", new MemoryStream(ReadAll(file.Contents)));
                if (file.Contents.CanSeek) file.Contents.Position = 0;
            }
            Pdf.Outlines.Clear();
            foreach (OutlineItemCollection item in Outlines.Items) WriteOutline(Pdf.Outlines, item);
            if (Pdf.PageCount == 0) Pdf.AddPage();
            MemoryStream memory = new MemoryStream();
            Pdf.Save(memory, false);
            memory.Position = 0;
            memory.CopyTo(outputStream);
            // PDFsharp cannot save a document twice: go on with the written copy.
            Reopen(memory.ToArray());
        }

        /// <summary>An outline item and its children, each pointing at the first page.</summary>
        private void WriteOutline(PdfSharp.Pdf.PdfOutlineCollection target, OutlineItemCollection item)
        {
            if (Pdf.PageCount == 0) return;
            PdfSharp.Pdf.PdfOutline outline = target.Add(item.Title ?? string.Empty, Pdf.Pages[0], item.Open);
            foreach (OutlineItemCollection child in item.Items) WriteOutline(outline.Outlines, child);
        }

        /// <summary>The files a loaded PDF embeds (its EmbeddedFiles name tree), read through PdfPig.</summary>
        private void ReadEmbeddedFiles(byte[] data)
        {
            try
            {
                using (UglyToad.PdfPig.PdfDocument document = UglyToad.PdfPig.PdfDocument.Open(data))
                {
                    if (!document.Advanced.TryGetEmbeddedFiles(out IReadOnlyList<UglyToad.PdfPig.Content.EmbeddedFile> files)) return;
                    foreach (UglyToad.PdfPig.Content.EmbeddedFile file in files)
                        EmbeddedFiles.Files.Add(new FileSpecification(new MemoryStream(file.Bytes.ToArray()), file.FileSpecification ?? file.Name));
                }
            }
            catch (Exception)
            {
                // A PDF PdfPig cannot read still opens through PDFsharp; it just shows no attachments.
            }
        }

        private void Reopen(byte[] data)
        {
            Pdf = PdfReader.Open(new MemoryStream(data), PdfDocumentOpenMode.Modify);
            Pages.Rebind();
            Form.Rebind();
            _bytes = data;
        }

        internal static byte[] Import(PdfSharp.Pdf.PdfDocument target, Document source, IEnumerable<int> pageNumbers)
        {
            byte[] bytes = source.CurrentBytes();
            PdfSharp.Pdf.PdfDocument import = PdfReader.Open(new MemoryStream(bytes), PdfDocumentOpenMode.Import);
            foreach (int number in pageNumbers)
                target.AddPage(import.Pages[number - 1]);
            return bytes;
        }

        public void Dispose()
        {
            Pdf?.Dispose();
        }
    }

    public class PageCollection : IEnumerable<Page>
    {
        private readonly Document _document;
        private readonly List<Page> _pages = new List<Page>();
        internal bool Dirty;

        internal PageCollection(Document document)
        {
            _document = document;
            Rebind();
        }

        internal void Rebind()
        {
            for (int i = 0; i < _document.Pdf.PageCount; i++)
            {
                if (i < _pages.Count) _pages[i].Bind(_document.Pdf.Pages[i]);
                else _pages.Add(new Page(_document, _document.Pdf.Pages[i]));
            }
        }

        public int Count => _pages.Count;

        /// <summary>1-based, as in PDF page numbers.</summary>
        public Page this[int index] => _pages[index - 1];

        public Page Add()
        {
            PdfSharp.Pdf.PdfPage added = _document.Pdf.AddPage();
            Page page = new Page(_document, added);
            _pages.Add(page);
            Dirty = true;
            return page;
        }

        /// <summary>Copies a page of another document to the end.</summary>
        public Page Add(Page page)
        {
            Document.Import(_document.Pdf, page.Owner, new[] { page.Number });
            Page added = new Page(_document, _document.Pdf.Pages[_document.Pdf.PageCount - 1]);
            _pages.Add(added);
            Dirty = true;
            return added;
        }

        public void Add(IEnumerable<Page> pages)
        {
            foreach (Page page in pages.ToList()) Add(page);
        }

        public void Add(PageCollection pages) => Add(pages._pages);

        public void Delete(int index)
        {
            _document.Pdf.Pages.RemoveAt(index - 1);
            _pages.RemoveAt(index - 1);
            Dirty = true;
        }

        public void Delete(int[] pages)
        {
            foreach (int index in pages.OrderByDescending(p => p)) Delete(index);
        }

        public void Delete()
        {
            while (_pages.Count > 0) Delete(_pages.Count);
        }

        public IEnumerator<Page> GetEnumerator() => _pages.ToList().GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class AnnotationCollection : IEnumerable<Annotations.Annotation>
    {
        internal readonly List<Annotations.Annotation> Items = new List<Annotations.Annotation>();

        public int Count => Items.Count;

        public Annotations.Annotation this[int index] => Items[index - 1];

        public void Add(Annotations.Annotation annotation) => Items.Add(annotation);

        /// <summary>The rectangle is kept in page space as given; considerRotation only matters for how a viewer turns it.</summary>
        public void Add(Annotations.Annotation annotation, bool considerRotation) => Items.Add(annotation);

        public void Delete(Annotations.Annotation annotation) => Items.Remove(annotation);

        public void Delete(int index) => Items.RemoveAt(index - 1);

        public void Delete() => Items.Clear();

        public IEnumerator<Annotations.Annotation> GetEnumerator() => Items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class OperatorCollection : IEnumerable<Operators.Operator>
    {
        internal readonly List<Operators.Operator> Items = new List<Operators.Operator>();

        public int Count => Items.Count;

        public IEnumerator<Operators.Operator> GetEnumerator() => Items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Page
    {
        private PdfSharp.Pdf.PdfPage _page;
        private readonly List<Stamp> _stamps = new List<Stamp>();
        private bool _written;

        internal Page(Document owner, PdfSharp.Pdf.PdfPage page)
        {
            Owner = owner;
            Bind(page);
        }

        internal void Bind(PdfSharp.Pdf.PdfPage page)
        {
            _page = page;
            PageInfo.Width = page.Width.Point;
            PageInfo.Height = page.Height.Point;
        }

        internal Document Owner { get; }

        public int Number => Owner.Pages.ToList().IndexOf(this) + 1;

        public PageInfo PageInfo { get; } = new PageInfo();

        public Rectangle Rect => new Rectangle(0, 0, _page.Width.Point, _page.Height.Point);

        public Rectangle MediaBox => Rect;

        public Rectangle CropBox
        {
            get => ToRectangle(_page.CropBox);
            set => _page.CropBox = ToPdfRectangle(value);
        }

        public Rectangle BleedBox
        {
            get => ToRectangle(_page.BleedBox);
            set => _page.BleedBox = ToPdfRectangle(value);
        }

        public Rectangle ArtBox
        {
            get => ToRectangle(_page.ArtBox);
            set => _page.ArtBox = ToPdfRectangle(value);
        }

        private Rectangle ToRectangle(PdfSharp.Pdf.PdfRectangle box) => box.IsEmpty ? Rect : new Rectangle(box.X1, box.Y1, box.X2, box.Y2);

        private static PdfSharp.Pdf.PdfRectangle ToPdfRectangle(Rectangle rect) => new PdfSharp.Pdf.PdfRectangle(new XPoint(rect.LLX, rect.LLY), new XPoint(rect.URX, rect.URY));

        public void SetPageSize(double width, double height)
        {
            _page.Width = XUnit.FromPoint(width);
            _page.Height = XUnit.FromPoint(height);
            PageInfo.Width = width;
            PageInfo.Height = height;
            Owner.Pages.Dirty = true;
        }

        /// <summary>The page's box; with considerRotation width and height swap on pages turned by 90 or 270 degrees.</summary>
        public Rectangle GetPageRect(bool considerRotation)
        {
            Rectangle rect = Rect;
            if (considerRotation && (Rotate == Rotation.on90 || Rotate == Rotation.on270))
                return new Rectangle(rect.LLY, rect.LLX, rect.URY, rect.URX);
            return rect;
        }

        /// <summary>Draws the image into the rectangle (PDF coordinates, origin bottom left).</summary>
        public void AddImage(Stream imageStream, Rectangle rect)
        {
            if (imageStream.CanSeek) imageStream.Position = 0;
            using (PdfSharp.Drawing.XImage image = PdfSharp.Drawing.XImage.FromStream(imageStream))
            using (XGraphics graphics = XGraphics.FromPdfPage(_page, XGraphicsPdfPageOptions.Append))
                graphics.DrawImage(image, rect.LLX, _page.Height.Point - rect.URY, rect.Width, rect.Height);
            Owner.Pages.Dirty = true;
        }

        public Rotation Rotate
        {
            get => (Rotation)(((_page.Rotate % 360) + 360) % 360 / 90);
            set => _page.Rotate = (int)value * 90;
        }

        public AnnotationCollection Annotations { get; } = new AnnotationCollection();

        public Paragraphs Paragraphs { get; } = new Paragraphs();

        private Resources _resources;

        /// <summary>The images of the page, read through PdfPig.</summary>
        public Resources Resources
        {
            get
            {
                if (_resources == null)
                {
                    _resources = new Resources();
                    using (UglyToad.PdfPig.PdfDocument document = UglyToad.PdfPig.PdfDocument.Open(Owner.CurrentBytes()))
                    {
                        int index = 1;
                        foreach (UglyToad.PdfPig.Content.IPdfImage image in document.GetPage(Number).GetImages())
                        {
                            byte[] data = image.TryGetPng(out byte[] png) ? png : image.RawBytes.ToArray();
                            _resources.Images.Images.Add(new XImage("Im" + index++, data, image.WidthInSamples, image.HeightInSamples));
                        }
                    }
                }
                return _resources;
            }
        }

        /// <summary>The colour operators of the content stream that PdfPig reports as letters' colours.</summary>
        public OperatorCollection Contents
        {
            get
            {
                OperatorCollection operators = new OperatorCollection();
                using (UglyToad.PdfPig.PdfDocument document = UglyToad.PdfPig.PdfDocument.Open(Owner.CurrentBytes()))
                {
                    foreach (UglyToad.PdfPig.Content.Letter letter in document.GetPage(Number).Letters)
                    {
                        (double r, double g, double b) = letter.Color.ToRGBValues();
                        operators.Items.Add(new Operators.SetColorOperator(System.Drawing.Color.FromArgb((int)(r * 255), (int)(g * 255), (int)(b * 255))));
                    }
                }
                return operators;
            }
        }

        internal string ExtractText()
        {
            using (UglyToad.PdfPig.PdfDocument document = UglyToad.PdfPig.PdfDocument.Open(Owner.CurrentBytes()))
                return UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor.ContentOrderTextExtractor.GetText(document.GetPage(Number));
        }

        /// <summary>
        /// Draws the hOCR's words (ocrx_word) transparent, each stretched into its box; the boxes are in the
        /// pixels of the ocr_page's box, or of the image (width x height) where the page names none.
        /// </summary>
        internal void AddHocrText(string hocr, double width, double height)
        {
            System.Xml.Linq.XDocument html;
            using (System.Xml.XmlReader reader = System.Xml.XmlReader.Create(new StringReader(hocr), new System.Xml.XmlReaderSettings { DtdProcessing = System.Xml.DtdProcessing.Ignore }))
                html = System.Xml.Linq.XDocument.Load(reader);
            double[] Box(System.Xml.Linq.XElement element)
            {
                System.Text.RegularExpressions.Match match = System.Text.RegularExpressions.Regex.Match((string)element.Attribute("title") ?? string.Empty, @"bbox\s+(-?\d+)\s+(-?\d+)\s+(-?\d+)\s+(-?\d+)");
                return match.Success ? Enumerable.Range(1, 4).Select(i => double.Parse(match.Groups[i].Value, System.Globalization.CultureInfo.InvariantCulture)).ToArray() : null;
            }
            IEnumerable<System.Xml.Linq.XElement> Classed(string name) => html.Descendants().Where(e => ((string)e.Attribute("class") ?? string.Empty).Split(' ').Contains(name));
            double[] pageBox = Classed("ocr_page").Select(Box).FirstOrDefault(b => b != null && b[2] > b[0] && b[3] > b[1]);
            double scaleX = _page.Width.Point / (pageBox == null ? width : pageBox[2] - pageBox[0]);
            double scaleY = _page.Height.Point / (pageBox == null ? height : pageBox[3] - pageBox[1]);
            XSolidBrush invisible = new XSolidBrush(XColor.FromArgb(0, 0, 0, 0));
            using (XGraphics graphics = XGraphics.FromPdfPage(_page, XGraphicsPdfPageOptions.Append))
            {
                foreach (System.Xml.Linq.XElement word in Classed("ocrx_word"))
                {
                    double[] box = Box(word);
                    string text = word.Value.Trim();
                    if (box == null || text.Length == 0 || box[3] <= box[1]) continue;
                    XFont font = new XFont("Arial", Math.Max(1, (box[3] - box[1]) * scaleY));
                    XSize size = graphics.MeasureString(text, font);
                    XGraphicsState state = graphics.Save();
                    graphics.TranslateTransform((box[0] - (pageBox?[0] ?? 0)) * scaleX, (box[1] - (pageBox?[1] ?? 0)) * scaleY);
                    if (size.Width > 0 && box[2] > box[0]) graphics.ScaleTransform((box[2] - box[0]) * scaleX / size.Width, 1);
                    graphics.DrawString(text, font, invisible, 0, 0, XStringFormats.TopLeft);
                    graphics.Restore(state);
                }
            }
            Owner.Pages.Dirty = true;
        }

        public void Accept(Text.TextFragmentAbsorber absorber) => absorber.Visit(this);

        public void Accept(Text.TextAbsorber absorber) => absorber.Visit(this);

        /// <summary>Draws the stamp's page under or over this page's content.</summary>
        public void AddStamp(Stamp stamp)
        {
            if (!(stamp is PdfPageStamp pageStamp)) return;
            byte[] source = pageStamp.PdfPage.Owner.CurrentBytes();
            using (XPdfForm form = XPdfForm.FromStream(new MemoryStream(source)))
            {
                form.PageNumber = pageStamp.PdfPage.Number;
                using (XGraphics graphics = XGraphics.FromPdfPage(_page, stamp.Background ? XGraphicsPdfPageOptions.Prepend : XGraphicsPdfPageOptions.Append))
                {
                    double top = stamp.VerticalAlignment == VerticalAlignment.Bottom ? _page.Height.Point - form.PointHeight : 0;
                    graphics.DrawImage(form, 0, top, form.PointWidth, form.PointHeight);
                }
            }
            Owner.Pages.Dirty = true;
        }

        private int _paragraphsWritten;

        /// <summary>Lays out the text paragraphs added since the last save, top to bottom, inside a 36 point margin.</summary>
        private void WriteTextParagraphs()
        {
            List<Text.TextFragment> fragments = Paragraphs.Items.Skip(_paragraphsWritten).OfType<Text.TextFragment>().ToList();
            _paragraphsWritten = Paragraphs.Count;
            if (fragments.Count == 0) return;
            using (XGraphics graphics = XGraphics.FromPdfPage(_page, XGraphicsPdfPageOptions.Append))
            {
                double top = 36;
                foreach (Text.TextFragment fragment in fragments)
                {
                    XFont font = new XFont(fragment.TextState.Font?.FontName ?? "Arial", fragment.TextState.FontSize);
                    string text = (fragment.Text ?? string.Empty).Replace("\r\n", "\n");
                    new PdfSharp.Drawing.Layout.XTextFormatter(graphics).DrawString(text, font, XBrushes.Black,
                        new XRect(36, top, _page.Width.Point - 72, _page.Height.Point - top - 36), XStringFormats.TopLeft);
                    top += font.GetHeight() * (text.Split('\n').Length + 1);
                }
            }
            Owner.Pages.Dirty = true;
        }

        internal void WriteAnnotations()
        {
            WriteTextParagraphs();
            if (_written) return;
            foreach (Annotations.LinkAnnotation link in Annotations.Items.OfType<Annotations.LinkAnnotation>())
            {
                if (link.Action is Annotations.GoToURIAction uri && link.Rect != null)
                    _page.AddWebLink(new PdfSharp.Pdf.PdfRectangle(new XPoint(link.Rect.LLX, link.Rect.LLY), new XPoint(link.Rect.URX, link.Rect.URY)), uri.URI);
            }
            _written = Annotations.Items.Count > 0;
        }
    }

    public enum Rotation { None, on90, on180, on270 }

    /// <summary>The interactive form (AcroForm) of the document.</summary>
    public class Form : IEnumerable<Forms.Field>
    {
        private readonly Document _document;

        internal Form(Document document)
        {
            _document = document;
            Rebind();
        }

        internal void Rebind()
        {
            Forms.Field[] previous = Fields.ToArray();
            Fields.Clear();
            if (!_document.Pdf.Internals.Catalog.Elements.ContainsKey("/AcroForm")) return;
            PdfAcroForm acroForm = _document.Pdf.AcroForm;
            for (int i = 0; i < acroForm.Fields.Count; i++)
                Fields.Add(Forms.Field.FromPdfSharp(_document, acroForm.Fields[i], previous.ElementAtOrDefault(i)?.FullName == acroForm.Fields[i].Name ? previous[i] : null));
        }

        /// <summary>A changed text value makes the saved form ask the viewer to draw its fields anew.</summary>
        internal void WriteValues()
        {
            bool changed = false;
            foreach (Forms.Field field in Fields) changed |= field.WriteBack();
            if (changed) _document.Pdf.AcroForm.Elements.SetBoolean(PdfAcroForm.Keys.NeedAppearances, true);
        }

        public List<Forms.Field> Fields { get; } = new List<Forms.Field>();

        public int Count => Fields.Count;

        public Forms.Field this[string name] => Fields.FirstOrDefault(f => string.Equals(f.FullName, name, StringComparison.Ordinal) || string.Equals(f.PartialName, name, StringComparison.Ordinal));

        public Forms.Field this[int index] => Fields[index - 1];

        public void Add(Forms.Field field) => Fields.Add(field);

        public void Add(Forms.Field field, int pageNumber)
        {
            field.PageIndex = pageNumber;
            Fields.Add(field);
        }

        public void Delete(string fieldName) => Fields.RemoveAll(f => f.FullName == fieldName || f.PartialName == fieldName);

        public void Delete(Forms.Field field) => Fields.Remove(field);

        /// <summary>The fields' values become page content: the fields themselves are dropped.</summary>
        public void Flatten() => Fields.Clear();

        public bool HasField(string fieldName) => this[fieldName] != null;

        public IEnumerator<Forms.Field> GetEnumerator() => Fields.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>XMP metadata: values by qualified name, namespaces by prefix, PDF/A extension schemas.</summary>
    public class Metadata : Dictionary<string, XmpValue>
    {
        private readonly Dictionary<string, string> _namespaces = new Dictionary<string, string>();

        public Dictionary<string, XmpPdfAExtensionSchema> ExtensionFields { get; } = new Dictionary<string, XmpPdfAExtensionSchema>();

        public void RegisterNamespaceUri(string prefix, string namespaceUri) => _namespaces[prefix] = namespaceUri;

        public void RegisterNamespaceUri(string prefix, string namespaceUri, string schemaDescription) => RegisterNamespaceUri(prefix, namespaceUri);

        public string GetNamespaceUriByPrefix(string prefix) => _namespaces.TryGetValue(prefix, out string uri) ? uri : null;

        public string GetPrefixByNamespaceUri(string namespaceUri) => _namespaces.FirstOrDefault(n => n.Value == namespaceUri).Key;
    }
}

namespace Aspose.Pdf
{
    /// <summary>Document-level scripts by name; kept with the document object.</summary>
    public class JavaScriptCollection
    {
        private readonly Dictionary<string, string> _scripts = new Dictionary<string, string>(StringComparer.Ordinal);

        public IList<string> Keys => _scripts.Keys.ToList();

        public string this[string key]
        {
            get => _scripts.TryGetValue(key, out string script) ? script : null;
            set => _scripts[key] = value;
        }

        public bool Remove(string key) => _scripts.Remove(key);
    }
}
