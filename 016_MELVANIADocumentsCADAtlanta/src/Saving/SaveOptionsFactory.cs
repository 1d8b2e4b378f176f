/*
 * Supplies the supported formats and the PDF options type to the factory base class.
 */
using System.Collections.Generic;
using MELVANIA.Documents.Saving;

namespace MELVANIA.Documents.CAD.Atlanta.Saving
{
    public class SaveOptionsFactory : SaveOptionsFactoryBase
    {
        protected override IEnumerable<SaveFormat> GetSupportedSaveFormats()
        {
            // Returns the shared array itself rather than a copy.
            return SaveOptions.SupportedSaveFormat;
        }

        protected override IPdfSaveOptions CreatePdfSaveOptions()
        {
            return new PdfSaveOptions();
        }
    }
}
