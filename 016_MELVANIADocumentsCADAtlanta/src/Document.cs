/*
 * Loads and saves CAD images through Aspose.CAD behind the shared document base class. The static
 * constructor applies a license before the class is first used. Each instance builds one
 * save-options factory, which is shared by the verifier and the save-options handler. Both Save
 * overloads pass the base Save a callback that converts the options, writes the image and then
 * runs PostSave.
 */
using System.IO;
using MELVANIA.Documents.Loading;
using MELVANIA.Documents.Saving;
using CADLoadOptions = Aspose.CAD.LoadOptions;
using CADImage = Aspose.CAD.Image;
using AsposeCAD =Aspose.CAD;


namespace MELVANIA.Documents.CAD.Atlanta
{
    public sealed class Document : DocumentBase<Aspose.CAD.Image, Aspose.CAD.LoadOptions, Loading.LoadOptions>
    {
        /// <summary>
        /// Runs once for the type, so the license is set before any instance is created.
        /// </summary>
        static Document()
        {
            AsposeCAD.License license = new AsposeCAD.License();
            license.SetLicense(@"Aspose.Total.lic");
        }
        public Document()
        {

            // The same factory instance goes to the verifier and the handler, so both use one list
            // of supported formats.
            ISaveOptionsFactory saveOptionsFactory = new Saving.SaveOptionsFactory();
            ISaveOptionsVerifier saveOptionsVerifier = new Saving.SaveOptionsVerifier(saveOptionsFactory);


            SaveOptionsHandler = new MELVANIA.Documents.Saving.SaveOptionsHandler(saveOptionsFactory, saveOptionsVerifier);
        }

        public override void Save(string path, ISaveOptions saveOptions)
        {
            Save(saveOptions, x =>
            {
                // The cast throws InvalidCastException if the converted options are not an
                // ImageOptionsBase. PostSave runs only after the write returns without an
                // exception.
                Document.Save(path, (Aspose.CAD.ImageOptionsBase)x.ConvertSaveOptions());
                x.PostSave(path);
            });
        }

        public override void Save(Stream stream, ISaveOptions saveOptions)
        {
            Save(saveOptions, x =>
            {
                Document.Save(stream, (Aspose.CAD.ImageOptionsBase)x.ConvertSaveOptions());
                x.PostSave(stream);
            });
        }

        protected override Aspose.CAD.Image LoadDocument(string path, Aspose.CAD.LoadOptions loadOptions)
        {
            return Aspose.CAD.Image.Load(path, loadOptions);
        }

        protected override Aspose.CAD.Image LoadDocument(Stream stream, Aspose.CAD.LoadOptions loadOptions)
        {
            return Aspose.CAD.Image.Load(stream, loadOptions);

        }


        /// <summary>
        /// The MIME type is only stored here. Loading.LoadOptions.Convert does not read it.
        /// </summary>
        protected override ILoadOptions CreateLoadOptionsByMimeType(string mimeType)
        {
            return new Loading.LoadOptions(mimeType);
        }

    }
}
