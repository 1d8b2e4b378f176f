// Stand-in for Aspose.CAD (the real library is not served). No served package renders CAD
// drawings, so Image keeps the drawing's bytes and Save writes a PDF with one blank page of the
// rasterization size; it lets the callers' load/save path run.
using System;
using System.IO;
using PdfSharp.Pdf;

namespace Aspose.CAD
{
    public class License
    {
        /// <summary>Takes the licence name and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(Stream stream) { }
    }

    public class LoadOptions
    {
    }

    public abstract class ImageOptionsBase
    {
        public ImageOptions.CadRasterizationOptions VectorRasterizationOptions { get; set; }
    }

    public class Image : IDisposable
    {
        readonly byte[] _data;

        Image(byte[] data)
        {
            _data = data;
        }

        /// <summary>The bytes of the drawing as loaded.</summary>
        public long Size => _data.LongLength;

        public static Image Load(string path, LoadOptions loadOptions) => new Image(File.ReadAllBytes(path));

        public static Image Load(string path) => Load(path, new LoadOptions());

        public static Image Load(Stream stream, LoadOptions loadOptions)
        {
            using (MemoryStream memoryStream = new MemoryStream())
            {
                stream.CopyTo(memoryStream);
                return new Image(memoryStream.ToArray());
            }
        }

        public static Image Load(Stream stream) => Load(stream, new LoadOptions());

        public void Save(string path, ImageOptionsBase options)
        {
            using (FileStream stream = File.Create(path))
            {
                Save(stream, options);
            }
        }

        public void Save(Stream stream, ImageOptionsBase options)
        {
            if (!(options is ImageOptions.PdfOptions))
                throw new NotSupportedException("Only PDF output is available.");
            ImageOptions.CadRasterizationOptions rasterization = options.VectorRasterizationOptions ?? new ImageOptions.CadRasterizationOptions();
            using (PdfDocument document = new PdfDocument())
            {
                PdfPage page = document.AddPage();
                page.Width = PdfSharp.Drawing.XUnit.FromPoint(rasterization.PageWidth);
                page.Height = PdfSharp.Drawing.XUnit.FromPoint(rasterization.PageHeight);
                document.Save(stream, false);
            }
        }

        public void Dispose() { }
    }
}

namespace Aspose.CAD.ImageOptions
{
    public class CadRasterizationOptions
    {
        /// <summary>Page size in points; A4 portrait unless set.</summary>
        public float PageWidth { get; set; } = 595f;
        public float PageHeight { get; set; } = 842f;
    }

    public class PdfOptions : ImageOptionsBase
    {
    }
}
