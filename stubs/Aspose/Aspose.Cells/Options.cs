// Stand-in for Aspose.Cells (the real library is not served): licence, formats, load and save
// options as the callers use them.
using System;

namespace Aspose.Cells
{
    public class License
    {
        /// <summary>Takes the licence and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(System.IO.Stream stream) { }
    }

    public enum LoadFormat { Auto, CSV, Excel97To2003, Xlsx, Xlsb, TabDelimited, Unknown }

    public enum SaveFormat { CSV, Excel97To2003, Xlsx, TabDelimited, Html, MHtml, Pdf }

    public enum FileFormatType { Unknown, CSV, Excel97To2003, Xlsx, Xlsb, TabDelimited }

    public enum ExceptionType { IncorrectPassword, FileFormat, InvalidData }

    public enum RenameStrategy { Exception, Digit, Letter }

    public enum TxtValueQuoteType { Normal, Always, Never }

    public class CellsException : Exception
    {
        public CellsException(ExceptionType code, string message) : base(message)
        {
            Code = code;
        }

        public ExceptionType Code { get; }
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

    public class FileFormatInfo
    {
        internal FileFormatInfo(LoadFormat loadFormat)
        {
            LoadFormat = loadFormat;
        }

        public LoadFormat LoadFormat { get; }
    }

    /// <summary>Tells the format by the file's first bytes: ZIP is XLSX, OLE is XLS, else CSV.</summary>
    public static class FileFormatUtil
    {
        public static FileFormatInfo DetectFileFormat(string path)
        {
            using (System.IO.FileStream stream = System.IO.File.OpenRead(path))
                return DetectFileFormat(stream);
        }

        public static FileFormatInfo DetectFileFormat(System.IO.Stream stream)
            => new FileFormatInfo(Detect(stream));

        internal static LoadFormat Detect(System.IO.Stream stream)
        {
            long position = stream.CanSeek ? stream.Position : 0;
            byte[] head = new byte[8];
            int read = stream.Read(head, 0, head.Length);
            if (stream.CanSeek) stream.Position = position;
            if (read >= 4 && head[0] == 0x50 && head[1] == 0x4B) return LoadFormat.Xlsx;
            if (read >= 8 && head[0] == 0xD0 && head[1] == 0xCF && head[2] == 0x11 && head[3] == 0xE0) return LoadFormat.Excel97To2003;
            return LoadFormat.CSV;
        }
    }

    public class ExportTableOptions
    {
        public bool ExportAsString { get; set; }
        public bool ExportColumnName { get; set; }
        public RenameStrategy RenameStrategy { get; set; }
    }

    public class ImportTableOptions
    {
        public bool IsFieldNameShown { get; set; }
    }

    public abstract class SaveOptions
    {
        protected SaveOptions(SaveFormat saveFormat)
        {
            SaveFormat = saveFormat;
        }

        public SaveFormat SaveFormat { get; }
    }

    public class XlsSaveOptions : SaveOptions
    {
        public XlsSaveOptions(SaveFormat saveFormat) : base(saveFormat) { }
    }

    public class OoxmlSaveOptions : SaveOptions
    {
        public OoxmlSaveOptions(SaveFormat saveFormat) : base(saveFormat) { }
    }

    public class TxtSaveOptions : SaveOptions
    {
        public TxtSaveOptions(SaveFormat saveFormat) : base(saveFormat)
        {
            Separator = saveFormat == SaveFormat.TabDelimited ? '\t' : ',';
        }

        public char Separator { get; set; }

        public TxtValueQuoteType QuoteType { get; set; }
    }

    public class HtmlSaveOptions : SaveOptions
    {
        public HtmlSaveOptions(SaveFormat saveFormat) : base(saveFormat) { }

        public bool ExportImagesAsBase64 { get; set; }

        public string PdfExportImagesFolder { get; set; }
    }

    public class PdfSaveOptions : SaveOptions
    {
        public PdfSaveOptions() : base(SaveFormat.Pdf) { }

        public Rendering.PdfCompliance Compliance { get; set; }

        public int PageIndex { get; set; }

        public int PageCount { get; set; }
    }
}

namespace Aspose.Cells.Rendering
{
    public enum PdfCompliance { None, PdfA1a, PdfA1b }
}

namespace Aspose.Cells.Drawing
{
    public enum ImageType { Unknown, Bmp, Emf, Gif, Gltf, Jpeg, Pict, Png, Svg, Svm, Tiff, Wmf }

    public class Picture
    {
        internal Picture(byte[] data, ImageType imageType, int upperLeftRow, int upperLeftColumn)
        {
            Data = data;
            ImageType = imageType;
            UpperLeftRow = upperLeftRow;
            UpperLeftColumn = upperLeftColumn;
        }

        public byte[] Data { get; }
        public ImageType ImageType { get; }
        public int UpperLeftRow { get; }
        public int UpperLeftColumn { get; }
    }

    public class PictureCollection : System.Collections.Generic.List<Picture>
    {
    }
}
