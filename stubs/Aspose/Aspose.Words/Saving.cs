// Stand-in for Aspose.Words' save options (the real library is not served).
using System;
using System.IO;

namespace Aspose.Words.Saving
{
    public enum PdfCompliance { Pdf15, Pdf17, PdfA1a, PdfA1b, PdfA2a, PdfA2u, PdfUa1 }

    public enum PdfCustomPropertiesExport { None, Standard, Metadata }

    public enum OoxmlCompliance { Ecma376_2006, Iso29500_2008_Transitional, Iso29500_2008_Strict }

    public class PageRange
    {
        public PageRange(int from, int to)
        {
            From = from;
            To = to;
        }

        public int From { get; }
        public int To { get; }
    }

    public class PageSet
    {
        public PageSet(params PageRange[] ranges)
        {
            Ranges = ranges ?? new PageRange[0];
        }

        public PageSet(int page) : this(new PageRange(page, page)) { }

        public PageRange[] Ranges { get; }

        public static PageSet All => new PageSet(new PageRange(0, int.MaxValue));
    }

    public abstract class SaveOptions
    {
        public abstract SaveFormat SaveFormat { get; set; }

        public static SaveOptions CreateSaveOptions(SaveFormat saveFormat)
        {
            switch (saveFormat)
            {
                case SaveFormat.Doc:
                case SaveFormat.Dot: return new DocSaveOptions(saveFormat);
                case SaveFormat.Rtf: return new RtfSaveOptions();
                case SaveFormat.Pdf: return new PdfSaveOptions();
                case SaveFormat.Html:
                case SaveFormat.Mhtml:
                case SaveFormat.Epub: return new HtmlSaveOptions(saveFormat);
                case SaveFormat.Odt:
                case SaveFormat.Ott: return new OdtSaveOptions(saveFormat);
                case SaveFormat.Text: return new TxtSaveOptions();
                case SaveFormat.Png:
                case SaveFormat.Jpeg:
                case SaveFormat.Bmp:
                case SaveFormat.Gif:
                case SaveFormat.Tiff:
                case SaveFormat.Svg: return new ImageSaveOptions(saveFormat);
                default: return new OoxmlSaveOptions(saveFormat);
            }
        }

        public static SaveOptions CreateSaveOptions(string fileName)
        {
            switch (Path.GetExtension(fileName ?? string.Empty).ToLowerInvariant())
            {
                case ".doc": return CreateSaveOptions(SaveFormat.Doc);
                case ".rtf": return CreateSaveOptions(SaveFormat.Rtf);
                case ".pdf": return CreateSaveOptions(SaveFormat.Pdf);
                case ".htm":
                case ".html": return CreateSaveOptions(SaveFormat.Html);
                case ".mht":
                case ".mhtml": return CreateSaveOptions(SaveFormat.Mhtml);
                case ".odt": return CreateSaveOptions(SaveFormat.Odt);
                case ".txt": return CreateSaveOptions(SaveFormat.Text);
                case ".png": return CreateSaveOptions(SaveFormat.Png);
                case ".jpg":
                case ".jpeg": return CreateSaveOptions(SaveFormat.Jpeg);
                default: return CreateSaveOptions(SaveFormat.Docx);
            }
        }

        public bool UpdateFields { get; set; } = true;
    }

    public class DocSaveOptions : SaveOptions
    {
        public DocSaveOptions() : this(SaveFormat.Doc) { }
        public DocSaveOptions(SaveFormat saveFormat) { SaveFormat = saveFormat; }
        public override SaveFormat SaveFormat { get; set; }
    }

    public class OoxmlSaveOptions : SaveOptions
    {
        public OoxmlSaveOptions() : this(SaveFormat.Docx) { }
        public OoxmlSaveOptions(SaveFormat saveFormat) { SaveFormat = saveFormat; }
        public override SaveFormat SaveFormat { get; set; }
        public OoxmlCompliance Compliance { get; set; }
    }

    public class OdtSaveOptions : SaveOptions
    {
        public OdtSaveOptions() : this(SaveFormat.Odt) { }
        public OdtSaveOptions(SaveFormat saveFormat) { SaveFormat = saveFormat; }
        public override SaveFormat SaveFormat { get; set; }
    }

    public class RtfSaveOptions : SaveOptions
    {
        public override SaveFormat SaveFormat { get; set; } = SaveFormat.Rtf;
    }

    public class TxtSaveOptions : SaveOptions
    {
        public override SaveFormat SaveFormat { get; set; } = SaveFormat.Text;
    }

    public class HtmlSaveOptions : SaveOptions
    {
        public HtmlSaveOptions() : this(SaveFormat.Html) { }
        public HtmlSaveOptions(SaveFormat saveFormat) { SaveFormat = saveFormat; }
        public override SaveFormat SaveFormat { get; set; }
        public bool ExportImagesAsBase64 { get; set; }
        public string ImagesFolder { get; set; }
        /// <summary>The encoding of the written HTML (UTF-8 when not set).</summary>
        public System.Text.Encoding Encoding { get; set; }
    }

    public class ImageSaveOptions : SaveOptions
    {
        public ImageSaveOptions(SaveFormat saveFormat) { SaveFormat = saveFormat; }
        public override SaveFormat SaveFormat { get; set; }
        public int JpegQuality { get; set; } = 95;
        public float Resolution { get; set; } = 96;
        public PageSet PageSet { get; set; }
    }

    public class PdfSaveOptions : SaveOptions
    {
        public override SaveFormat SaveFormat { get; set; } = SaveFormat.Pdf;
        public PdfCompliance Compliance { get; set; }
        public PdfCustomPropertiesExport CustomPropertiesExport { get; set; }
        public bool EmbedFullFonts { get; set; }
        public PageSet PageSet { get; set; }
        public bool PreserveFormFields { get; set; }
    }
}
