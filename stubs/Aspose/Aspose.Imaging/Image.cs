// Stand-in for Aspose.Imaging (the real library is not served). An image keeps its bytes; raster
// formats (BMP, GIF, JPEG, PNG, TIFF) are measured and converted through System.Drawing, PDF
// output places the image on a page through PDFsharp. Vector formats (WMF, CDR, ODG, PSD) are
// recognised and kept, but not rasterised (nothing served does).
using System;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using PdfSharp.Drawing;
using PdfSharp.Pdf;

namespace Aspose.Imaging
{
    public class License
    {
        /// <summary>Takes the licence and grants nothing.</summary>
        public void SetLicense(string licenseName) { }
        public void SetLicense(Stream stream) { }
    }

    public enum FileFormat { Undefined, Bmp, Gif, Jpeg, Png, Tiff, Wmf, Emf, Psd, Odg, Cdr, Svg, Cmx }

    public struct Size
    {
        public Size(int width, int height)
        {
            Width = width;
            Height = height;
        }

        public int Width { get; set; }
        public int Height { get; set; }
    }

    public class LoadOptions
    {
    }

    public class StreamContainer
    {
        internal StreamContainer(Stream stream)
        {
            Stream = stream;
        }

        public Stream Stream { get; }

        public static implicit operator Stream(StreamContainer container) => container?.Stream;
    }

    public abstract class DataStreamSupporter : IDisposable
    {
        internal byte[] Data;

        public StreamContainer DataStreamContainer => new StreamContainer(new MemoryStream(Data, false));

        /// <summary>Writes the image as it was loaded.</summary>
        public void Save(Stream stream) => stream.Write(Data, 0, Data.Length);

        public void Save(string filePath) => File.WriteAllBytes(filePath, Data);

        public virtual void Dispose() { }
    }

    public abstract class ImageOptionsBase
    {
        public ImageOptions.VectorRasterizationOptions VectorRasterizationOptions { get; set; }
    }

    public abstract class Image : DataStreamSupporter
    {
        public FileFormat FileFormat { get; internal set; }

        public int Width { get; internal set; }

        public int Height { get; internal set; }

        public Size Size => new Size(Width, Height);

        internal static FileFormat Detect(byte[] d)
        {
            bool Starts(params byte[] p) => d.Length >= p.Length && p.Select((b, i) => d[i] == b).All(x => x);
            if (Starts(0x42, 0x4D)) return FileFormat.Bmp;
            if (Starts(0x47, 0x49, 0x46)) return FileFormat.Gif;
            if (Starts(0xFF, 0xD8)) return FileFormat.Jpeg;
            if (Starts(0x89, 0x50, 0x4E, 0x47)) return FileFormat.Png;
            if (Starts(0x49, 0x49, 0x2A, 0x00) || Starts(0x4D, 0x4D, 0x00, 0x2A)) return FileFormat.Tiff;
            if (Starts(0xD7, 0xCD, 0xC6, 0x9A) || Starts(0x01, 0x00, 0x09, 0x00)) return FileFormat.Wmf;
            if (Starts(0x01, 0x00, 0x00, 0x00) && d.Length > 44 && d[40] == 0x20 && d[41] == 0x45) return FileFormat.Emf;
            if (Starts(0x38, 0x42, 0x50, 0x53)) return FileFormat.Psd;
            if (Starts(0x52, 0x49, 0x46, 0x46) && d.Length > 12 && d[8] == (byte)'C' && d[9] == (byte)'D' && d[10] == (byte)'R') return FileFormat.Cdr;
            if (Starts(0x52, 0x49, 0x46, 0x46) && d.Length > 12 && d[8] == (byte)'C' && d[9] == (byte)'M' && d[10] == (byte)'X') return FileFormat.Cmx;
            if (Starts(0x50, 0x4B) && System.Text.Encoding.ASCII.GetString(d, 0, Math.Min(d.Length, 200)).Contains("opendocument.graphics")) return FileFormat.Odg;
            string head = System.Text.Encoding.UTF8.GetString(d, 0, Math.Min(d.Length, 512));
            if (head.Contains("<svg")) return FileFormat.Svg;
            return FileFormat.Undefined;
        }

        public static bool CanLoad(string filePath) => CanLoad(filePath, null);

        public static bool CanLoad(string filePath, LoadOptions loadOptions) => Detect(File.ReadAllBytes(filePath)) != FileFormat.Undefined;

        public static bool CanLoad(Stream stream) => CanLoad(stream, null);

        public static bool CanLoad(Stream stream, LoadOptions loadOptions)
        {
            long position = stream.Position;
            byte[] head = new byte[512];
            int read = stream.Read(head, 0, head.Length);
            stream.Position = position;
            return Detect(head.Take(read).ToArray()) != FileFormat.Undefined;
        }

        public static Image Load(string filePath) => Load(filePath, null);

        public static Image Load(string filePath, LoadOptions loadOptions) => Create(File.ReadAllBytes(filePath));

        public static Image Load(Stream stream) => Load(stream, null);

        public static Image Load(Stream stream, LoadOptions loadOptions)
        {
            using (MemoryStream memory = new MemoryStream())
            {
                stream.CopyTo(memory);
                return Create(memory.ToArray());
            }
        }

        private static Image Create(byte[] data)
        {
            FileFormat format = Detect(data);
            Image image;
            switch (format)
            {
                case FileFormat.Bmp: image = new FileFormats.Bmp.BmpImage(); break;
                case FileFormat.Gif: image = new FileFormats.Gif.GifImage(); break;
                case FileFormat.Jpeg: image = new FileFormats.Jpeg.JpegImage(); break;
                case FileFormat.Png: image = new FileFormats.Png.PngImage(); break;
                case FileFormat.Tiff: image = new FileFormats.Tiff.TiffImage(); break;
                case FileFormat.Wmf: image = new FileFormats.Wmf.WmfImage(); break;
                case FileFormat.Odg: image = new FileFormats.OpenDocument.OdgImage(); break;
                case FileFormat.Cdr: image = new FileFormats.Cdr.CdrImage(); break;
                case FileFormat.Cmx: image = new FileFormats.Cmx.CmxImage(); break;
                case FileFormat.Undefined: throw new NotSupportedException("Cannot open an image. The image file format may be not supported at the moment.");
                default: image = new VectorImage(); break;
            }
            image.Data = data;
            image.FileFormat = format;
            if (image.IsRaster)
            {
                using (System.Drawing.Image bitmap = System.Drawing.Image.FromStream(new MemoryStream(data)))
                {
                    image.Width = bitmap.Width;
                    image.Height = bitmap.Height;
                    if (image is FileFormats.Tiff.TiffImage tiff)
                        tiff.Frames = Enumerable.Range(0, bitmap.GetFrameCount(FrameDimension.Page))
                            .Select(i => new FileFormats.Tiff.TiffFrame(data, i, bitmap.Width, bitmap.Height)).ToArray();
                }
            }
            return image;
        }

        internal virtual bool IsRaster => FileFormat == FileFormat.Bmp || FileFormat == FileFormat.Gif || FileFormat == FileFormat.Jpeg || FileFormat == FileFormat.Png || FileFormat == FileFormat.Tiff;

        public void Save(string filePath, ImageOptionsBase options)
        {
            using (FileStream stream = File.Create(filePath))
                Save(stream, options);
        }

        public virtual void Save(Stream stream, ImageOptionsBase options)
        {
            if (!IsRaster)
                throw new NotSupportedException($"Rasterising {FileFormat} images is not available.");
            switch (options)
            {
                case ImageOptions.PdfOptions _:
                    SavePdf(stream);
                    break;
                case ImageOptions.PngOptions _:
                    SaveRaster(stream, ImageFormat.Png);
                    break;
                case ImageOptions.JpegOptions _:
                    SaveRaster(stream, ImageFormat.Jpeg);
                    break;
                default:
                    Save(stream);
                    break;
            }
        }

        protected virtual System.Drawing.Image OpenBitmap() => System.Drawing.Image.FromStream(new MemoryStream(Data));

        private void SaveRaster(Stream stream, ImageFormat format)
        {
            using (System.Drawing.Image bitmap = OpenBitmap())
                bitmap.Save(stream, format);
        }

        /// <summary>One page the size of the image (at 96 dpi), the image filling it.</summary>
        private void SavePdf(Stream stream)
        {
            MemoryStream png = new MemoryStream();
            SaveRaster(png, ImageFormat.Png);
            png.Position = 0;
            using (PdfDocument document = new PdfDocument())
            {
                PdfPage page = document.AddPage();
                page.Width = XUnit.FromPoint(Width * 72.0 / 96.0);
                page.Height = XUnit.FromPoint(Height * 72.0 / 96.0);
                using (XGraphics graphics = XGraphics.FromPdfPage(page))
                using (XImage image = XImage.FromStream(png))
                    graphics.DrawImage(image, 0, 0, page.Width.Point, page.Height.Point);
                document.Save(stream, false);
            }
        }
    }

    internal class VectorImage : Image
    {
    }
}

namespace Aspose.Imaging.FileFormats.Bmp { public class BmpImage : Image { } }
namespace Aspose.Imaging.FileFormats.Gif { public class GifImage : Image { } }
namespace Aspose.Imaging.FileFormats.Jpeg { public class JpegImage : Image { } }
namespace Aspose.Imaging.FileFormats.Png { public class PngImage : Image { } }
namespace Aspose.Imaging.FileFormats.Wmf { public class WmfImage : Image { } }
namespace Aspose.Imaging.FileFormats.Cdr { public class CdrImage : Image { } }
namespace Aspose.Imaging.FileFormats.Cmx { public class CmxImage : Image { } }
namespace Aspose.Imaging.FileFormats.OpenDocument { public class OdgImage : Image { } }

namespace Aspose.Imaging.FileFormats.Tiff
{
    public class TiffImage : Image
    {
        public TiffFrame[] Frames { get; internal set; } = new TiffFrame[0];
    }

    /// <summary>One page of a TIFF; saved alone it is a one-page TIFF.</summary>
    public class TiffFrame : Image
    {
        private readonly int _index;

        internal TiffFrame(byte[] data, int index, int width, int height)
        {
            Data = data;
            _index = index;
            FileFormat = FileFormat.Tiff;
            Width = width;
            Height = height;
        }

        public ImageOptions.TiffOptions FrameOptions { get; } = new ImageOptions.TiffOptions();

        protected override System.Drawing.Image OpenBitmap()
        {
            System.Drawing.Image bitmap = System.Drawing.Image.FromStream(new MemoryStream(Data));
            bitmap.SelectActiveFrame(FrameDimension.Page, _index);
            return bitmap;
        }

        public override void Save(Stream stream, ImageOptionsBase options)
        {
            if (options is ImageOptions.TiffOptions)
            {
                using (System.Drawing.Image bitmap = OpenBitmap())
                    bitmap.Save(stream, ImageFormat.Tiff);
                return;
            }
            base.Save(stream, options);
        }
    }
}

namespace Aspose.Imaging.ImageOptions
{
    public class VectorRasterizationOptions
    {
        public float PageWidth { get; set; }
        public float PageHeight { get; set; }
    }

    public class CdrRasterizationOptions : VectorRasterizationOptions { }
    public class CmxRasterizationOptions : VectorRasterizationOptions { }
    public class EmfRasterizationOptions : VectorRasterizationOptions { }
    public class OdgRasterizationOptions : VectorRasterizationOptions { }
    public class SvgRasterizationOptions : VectorRasterizationOptions { }
    public class WmfRasterizationOptions : VectorRasterizationOptions { }

    public class JpegOptions : ImageOptionsBase { }
    public class PngOptions : ImageOptionsBase { }
    public class PdfOptions : ImageOptionsBase { }
    public class TiffOptions : ImageOptionsBase { }
}
