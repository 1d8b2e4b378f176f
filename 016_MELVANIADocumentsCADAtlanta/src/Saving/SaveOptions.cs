/*
 * CAD-specific save options that accept only the formats in SupportedSaveFormat. The conversion
 * step goes back through a new SaveOptionsFactory, keyed by the MIME type of the current format.
 */
using MELVANIA.Documents.Saving;

namespace MELVANIA.Documents.CAD.Atlanta.Saving
{
    public class SaveOptions:MELVANIA.Documents.Saving.SaveOptions
    {
        /// <summary>
        /// Pdf is the only entry. SaveOptionsFactory returns this same array.
        /// </summary>
        public static readonly SaveFormat[] SupportedSaveFormat =
        {
            SaveFormat.Pdf
        };
        
        public SaveOptions(SaveFormat saveFormat) : base(saveFormat)
        {
        }

        protected override void VerifySaveFormat(SaveFormat saveFormat)
        {
            // Checks the format against SupportedSaveFormat, so any format other than Pdf is
            // handled by the base check.
            VerifySaveFormat(saveFormat, SupportedSaveFormat);
        }

        protected override object ConvertSaveOptions()
        {
            ISaveOptionsFactory saveOptionsFactory = new SaveOptionsFactory();

            // Builds a new factory on every call and returns whatever options object it creates
            // for this format's MIME type.
            return saveOptionsFactory.Create(SaveFormatConverter.ConvertToMimeType(SaveFormat));
        }
    }
}
