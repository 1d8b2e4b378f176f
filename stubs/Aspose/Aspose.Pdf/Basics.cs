// Stand-in for Aspose.PDF (the real library is not served): licence, formats, geometry, options,
// document info, embedded files and the small page-content types the callers use.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace Aspose.Pdf
{
    public class License
    {
        /// <summary>Takes the licence and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(Stream stream) { }
    }

    public enum PdfFormat { PDF_A_1A, PDF_A_1B, PDF_A_2A, PDF_A_2B, PDF_A_2U, PDF_A_3A, PDF_A_3B, PDF_A_3U, PDF_UA_1, PDF_X_1A, PDF_X_3, ZUGFeRD, v_1_0, v_1_1, v_1_2, v_1_3, v_1_4, v_1_5, v_1_6, v_1_7, v_2_0 }

    public enum SaveFormat { Pdf, Html, Doc, Xps, TeX, Svg, MobiXml, Excel, Epub, Plugin, Xml, DocX, PptX, Aps }

    public enum AFRelationship { Source, Data, Alternative, Supplement, EncryptedPayload, FormData, Schema, Unspecified, NoRelationship }

    public enum HorizontalAlignment { None, Left, Center, Right, Justify, FullJustify }

    public enum VerticalAlignment { None, Top, Center, Bottom }

    public enum ConvertErrorAction { Delete, None }

    public class InvalidPasswordException : Exception
    {
        public InvalidPasswordException(string message) : base(message) { }
        public InvalidPasswordException(string message, Exception inner) : base(message, inner) { }
    }

    public class PdfException : Exception
    {
        public PdfException(string message, Exception inner) : base(message, inner) { }
    }

    public class Color
    {
        private Color(System.Drawing.Color color)
        {
            Value = color;
        }

        internal System.Drawing.Color Value { get; }

        public static Color FromArgb(int r, int g, int b) => new Color(System.Drawing.Color.FromArgb(r, g, b));
        public static Color FromArgb(int a, int r, int g, int b) => new Color(System.Drawing.Color.FromArgb(a, r, g, b));
        public static Color FromRgb(System.Drawing.Color color) => new Color(color);

        public static Color Black => FromArgb(0, 0, 0);
        public static Color White => FromArgb(255, 255, 255);

        public System.Drawing.Color ToRgb() => Value;
    }

    public class Rectangle
    {
        public Rectangle(double llx, double lly, double urx, double ury)
        {
            LLX = llx;
            LLY = lly;
            URX = urx;
            URY = ury;
        }

        public double LLX { get; set; }
        public double LLY { get; set; }
        public double URX { get; set; }
        public double URY { get; set; }
        public double Width => URX - LLX;
        public double Height => URY - LLY;

        public static Rectangle FromRect(System.Drawing.Rectangle rect) => new Rectangle(rect.Left, rect.Top, rect.Right, rect.Bottom);

        public static Rectangle FromRect(System.Drawing.RectangleF rect) => new Rectangle(rect.Left, rect.Top, rect.Right, rect.Bottom);

        public System.Drawing.Rectangle ToRect() => new System.Drawing.Rectangle((int)LLX, (int)LLY, (int)Width, (int)Height);

        public static Rectangle Trivial => new Rectangle(0, 0, 0, 0);

        public bool IsEmpty => Width == 0 || Height == 0;

        public bool IsPoint => LLX == URX && LLY == URY;
    }

    public class Point
    {
        public Point(double x, double y)
        {
            X = x;
            Y = y;
        }

        public double X { get; set; }
        public double Y { get; set; }
    }

    public class MarginInfo
    {
        public MarginInfo() { }

        public MarginInfo(double left, double bottom, double right, double top)
        {
            Left = left;
            Bottom = bottom;
            Right = right;
            Top = top;
        }

        public double Left { get; set; }
        public double Bottom { get; set; }
        public double Right { get; set; }
        public double Top { get; set; }
    }

    public class LoadOptions
    {
    }

    public abstract class SaveOptions
    {
    }

    public class PdfSaveOptions : SaveOptions
    {
        public PdfFormat DefaultFormat { get; set; } = PdfFormat.v_1_7;
    }

    public class HtmlSaveOptions : SaveOptions
    {
        public enum FontSavingModes { AlwaysSaveAsWOFF, AlwaysSaveAsTTF, AlwaysSaveAsEOT, SaveInAllFormats, DontSave }
        public enum LettersPositioningMethods { UseEmUnitsAndCompensationOfRoundingErrorsInCss, UsePixelUnitsInCssLetterSpacingForIE }
        public enum PartsEmbeddingModes { EmbedAllIntoHtml, EmbedCssOnly, NoEmbedding }
        public enum RasterImagesSavingModes { AsPngImagesEmbeddedIntoSvg, AsExternalPngFilesReferencedViaSvg, AsEmbeddedPartsOfPngPageBackground }

        public FontSavingModes FontSavingMode { get; set; }
        public LettersPositioningMethods LettersPositioningMethod { get; set; }
        public PartsEmbeddingModes PartsEmbeddingMode { get; set; }
        public RasterImagesSavingModes RasterImagesSavingMode { get; set; }
        public string SpecialFolderForAllImages { get; set; }
        public string SpecialFolderForSvgImages { get; set; }
    }

    public class PdfFormatConversionOptions
    {
        public PdfFormatConversionOptions(PdfFormat format)
        {
            Format = format;
        }

        public PdfFormatConversionOptions(string logFileName, PdfFormat format, ConvertErrorAction action) : this(format)
        {
            LogFileName = logFileName;
            ErrorAction = action;
        }

        public PdfFormat Format { get; }
        public string LogFileName { get; set; }
        public Stream LogStream { get; set; }
        public ConvertErrorAction ErrorAction { get; set; }
    }

    /// <summary>The document information dictionary.</summary>
    public class DocumentInfo : Dictionary<string, string>
    {
        public string Author { get; set; }
        public string Title { get; set; }
        public string Subject { get; set; }
        public string Keywords { get; set; }
        public string Creator { get; set; }
        public string Producer { get; set; }
        public DateTime CreationDate { get; set; }
        public DateTime ModDate { get; set; }
        public TimeSpan CreationTimeZone { get; set; }
        public TimeSpan ModTimeZone { get; set; }

        public new bool ContainsKey(string key) => base.ContainsKey(key) || GetType().GetProperty(key) != null;
    }

    /// <summary>An embedded file.</summary>
    public class FileSpecification
    {
        public FileSpecification() { }

        public FileSpecification(string file) : this(new MemoryStream(File.ReadAllBytes(file)), Path.GetFileName(file)) { }

        public FileSpecification(string file, string description) : this(file)
        {
            Description = description;
        }

        public FileSpecification(Stream stream, string name)
        {
            Contents = stream;
            Name = name;
        }

        public FileSpecification(Stream stream, string name, string description) : this(stream, name)
        {
            Description = description;
        }

        public string Name { get; set; }
        public string Description { get; set; }
        public string MIMEType { get; set; }
        public Stream Contents { get; set; }
        public AFRelationship AFRelationship { get; set; } = AFRelationship.Unspecified;
    }

    public class EmbeddedFileCollection : IEnumerable<FileSpecification>
    {
        internal readonly List<FileSpecification> Files = new List<FileSpecification>();

        public int Count => Files.Count;

        public FileSpecification this[int index] => Files[index - 1];

        public FileSpecification this[string name] => Files.FirstOrDefault(f => f.Name == name);

        public void Add(FileSpecification file) => Files.Add(file);

        public void Add(string key, FileSpecification file)
        {
            file.Name = file.Name ?? key;
            Files.Add(file);
        }

        public void Delete() => Files.Clear();

        public void Delete(string name) => Files.RemoveAll(f => f.Name == name);

        public IEnumerator<FileSpecification> GetEnumerator() => Files.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>An image resource of a page.</summary>
    public class XImage
    {
        private readonly byte[] _data;

        internal XImage(string name, byte[] data, int width, int height)
        {
            Name = name;
            _data = data;
            Width = width;
            Height = height;
        }

        public string Name { get; set; }
        public int Width { get; }
        public int Height { get; }

        /// <summary>Writes the image as decoded from the PDF (as PNG where it can be decoded).</summary>
        public void Save(Stream stream) => stream.Write(_data, 0, _data.Length);

        public void Save(Stream stream, System.Drawing.Imaging.ImageFormat format)
        {
            using (System.Drawing.Image image = System.Drawing.Image.FromStream(new MemoryStream(_data)))
                image.Save(stream, format);
        }

        public void Save(string path)
        {
            File.WriteAllBytes(path, _data);
        }

        /// <summary>Written as PNG with the given resolution (dots per inch) recorded.</summary>
        public void Save(Stream stream, int resolution) => Save(stream, System.Drawing.Imaging.ImageFormat.Png, resolution);

        public void Save(Stream stream, System.Drawing.Imaging.ImageFormat format, int resolution)
        {
            using (System.Drawing.Bitmap image = new System.Drawing.Bitmap(new MemoryStream(_data)))
            {
                image.SetResolution(resolution, resolution);
                image.Save(stream, format);
            }
        }

        /// <summary>Two images are the same object when they hold the same data.</summary>
        public bool IsTheSameObject(XImage other) => other != null && (ReferenceEquals(this, other) || _data.SequenceEqual(other._data));

        public bool ContainsTransparency
        {
            get
            {
                using (System.Drawing.Image image = System.Drawing.Image.FromStream(new MemoryStream(_data)))
                    return System.Drawing.Image.IsAlphaPixelFormat(image.PixelFormat);
            }
        }

        /// <summary>The image in shades of grey (luminance of each pixel).</summary>
        public System.Drawing.Image Grayscaled
        {
            get
            {
                using (System.Drawing.Bitmap source = new System.Drawing.Bitmap(new MemoryStream(_data)))
                {
                    System.Drawing.Bitmap result = new System.Drawing.Bitmap(source.Width, source.Height);
                    for (int y = 0; y < source.Height; y++)
                        for (int x = 0; x < source.Width; x++)
                        {
                            System.Drawing.Color c = source.GetPixel(x, y);
                            int l = (int)(0.299 * c.R + 0.587 * c.G + 0.114 * c.B);
                            result.SetPixel(x, y, System.Drawing.Color.FromArgb(c.A, l, l, l));
                        }
                    return result;
                }
            }
        }

        public string GetNameInCollection() => Name;
    }

    public class XImageCollection : IEnumerable<XImage>
    {
        internal readonly List<XImage> Images = new List<XImage>();

        public int Count => Images.Count;

        public XImage this[int index] => Images[index - 1];

        public IEnumerator<XImage> GetEnumerator() => Images.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Resources
    {
        public XImageCollection Images { get; } = new XImageCollection();
    }

    public class PageInfo
    {
        public double Width { get; set; } = 595;
        public double Height { get; set; } = 842;
        public MarginInfo Margin { get; set; } = new MarginInfo();
    }

    public abstract class BaseParagraph
    {
        public HorizontalAlignment HorizontalAlignment { get; set; }
        public VerticalAlignment VerticalAlignment { get; set; }
        public Hyperlink Hyperlink { get; set; }
    }

    public class Paragraphs : IEnumerable<BaseParagraph>
    {
        internal readonly List<BaseParagraph> Items = new List<BaseParagraph>();

        public int Count => Items.Count;

        public void Add(BaseParagraph paragraph) => Items.Add(paragraph);

        public IEnumerator<BaseParagraph> GetEnumerator() => Items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public abstract class Hyperlink
    {
    }

    public class WebHyperlink : Hyperlink
    {
        public WebHyperlink(string url)
        {
            Url = url;
        }

        public string Url { get; set; }
    }

    public class Image : BaseParagraph
    {
        public Stream ImageStream { get; set; }
        public string File { get; set; }
        public double FixWidth { get; set; }
        public double FixHeight { get; set; }
    }

    public abstract class Stamp
    {
        public bool Background { get; set; }
        public VerticalAlignment VerticalAlignment { get; set; }
        public HorizontalAlignment HorizontalAlignment { get; set; }
    }

    /// <summary>A page of another document laid over or under a page.</summary>
    public class PdfPageStamp : Stamp
    {
        public PdfPageStamp(Page page)
        {
            PdfPage = page;
        }

        public Page PdfPage { get; set; }
    }

    public class OutlineItemCollection : ICollection<OutlineItemCollection>
    {
        internal readonly List<OutlineItemCollection> Items = new List<OutlineItemCollection>();

        public OutlineItemCollection(OutlineCollection outlines) { }

        public string Title { get; set; }
        public System.Drawing.Color Color { get; set; } = System.Drawing.Color.Black;

        /// <summary>1 for a top-level item, one more for each level below.</summary>
        public int Level { get; internal set; } = 1;
        public bool Open { get; set; }
        public bool Bold { get; set; }
        public bool Italic { get; set; }
        public Annotations.PdfAction Action { get; set; }
        public object Destination { get; set; }
        public int Count => Items.Count;

        public void Add(OutlineItemCollection outline)
        {
            outline.SetLevel(Level + 1);
            Items.Add(outline);
        }

        internal void SetLevel(int level)
        {
            Level = level;
            foreach (OutlineItemCollection child in Items) child.SetLevel(level + 1);
        }

        public void Delete() => Items.Clear();

        public void Delete(string title) => Items.RemoveAll(i => i.Title == title);

        public bool IsReadOnly => false;

        public void Clear() => Items.Clear();

        public bool Contains(OutlineItemCollection item) => Items.Contains(item);

        public void CopyTo(OutlineItemCollection[] array, int arrayIndex) => Items.CopyTo(array, arrayIndex);

        public bool Remove(OutlineItemCollection item) => Items.Remove(item);

        public IEnumerator<OutlineItemCollection> GetEnumerator() => Items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class OutlineCollection : ICollection<OutlineItemCollection>
    {
        internal readonly List<OutlineItemCollection> Items = new List<OutlineItemCollection>();

        public int Count => Items.Count;

        public OutlineItemCollection this[int index] => Items[index - 1];

        public void Add(OutlineItemCollection outline) => Items.Add(outline);

        public void Delete() => Items.Clear();

        public void Delete(string title) => Items.RemoveAll(i => i.Title == title);

        public bool IsReadOnly => false;

        public void Clear() => Items.Clear();

        public bool Contains(OutlineItemCollection item) => Items.Contains(item);

        public void CopyTo(OutlineItemCollection[] array, int arrayIndex) => Items.CopyTo(array, arrayIndex);

        public bool Remove(OutlineItemCollection item) => Items.Remove(item);

        public IEnumerator<OutlineItemCollection> GetEnumerator() => Items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Aspose.Pdf.Optimization
{
    public class ImageCompressionOptions
    {
        public bool CompressImages { get; set; }
        public int ImageQuality { get; set; } = 100;
        public bool ResizeImages { get; set; }
        public int MaxResolution { get; set; } = 300;
    }

    public class OptimizationOptions
    {
        public bool AllowReusePageContent { get; set; }
        public bool LinkDuplcateStreams { get; set; }
        public bool RemoveUnusedObjects { get; set; }
        public bool RemoveUnusedStreams { get; set; }
        public bool RemovePrivateInfo { get; set; }
        public bool UnembedFonts { get; set; }
        public int MaxResoultion { get; set; } = 300;
        public ImageCompressionOptions ImageCompressionOptions { get; } = new ImageCompressionOptions();

        public static OptimizationOptions All() => new OptimizationOptions
        {
            AllowReusePageContent = true,
            LinkDuplcateStreams = true,
            RemoveUnusedObjects = true,
            RemoveUnusedStreams = true,
        };
    }
}

namespace Aspose.Pdf.Operators
{
    public abstract class Operator
    {
    }

    /// <summary>A colour-setting operator of a page's content stream.</summary>
    public class SetColorOperator : Operator
    {
        private readonly System.Drawing.Color _color;

        internal SetColorOperator(System.Drawing.Color color)
        {
            _color = color;
        }

        public System.Drawing.Color getColor() => _color;
    }
}
