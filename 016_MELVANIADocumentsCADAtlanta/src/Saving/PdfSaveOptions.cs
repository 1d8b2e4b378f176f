/*
 * PDF save options for CAD documents. The base constructor fixes the format to Pdf, and the class
 * exposes the PDF settings that IPdfSaveOptions requires.
 */
using MELVANIA.Documents.Pdf;
using MELVANIA.Documents.Saving;
using MELVANIA.Documents.Stationeries;

namespace MELVANIA.Documents.CAD.Atlanta.Saving
{
    public class PdfSaveOptions : SaveOptions, IPdfSaveOptions
    {
        public PdfSaveOptions() : base(SaveFormat.Pdf)
        { }

        public bool EmbedFullFonts { get; set; }

        public PdfFormat PdfFormat { get; set; }

        public bool Optimize { get; set; }

        public bool Flatten { get; set; }

        public IStationery Stationery { get; set; }

        protected override object ConvertSaveOptions()
        {
            var cadRasterizationOptions = new Aspose.CAD.ImageOptions.CadRasterizationOptions();

            // The result is a default PdfOptions. None of the properties above are read when
            // building it.
            return new Aspose.CAD.ImageOptions.PdfOptions();
        }
    }
}
