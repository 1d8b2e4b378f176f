/*
 * Adapts the shared load options to Aspose.CAD. The constructors pass their arguments to the base
 * class, and Convert is what yields the Aspose object.
 */
using System.Security;
using MELVANIA.Documents.Loading;
using CADLoadOptions = Aspose.CAD.LoadOptions;

namespace MELVANIA.Documents.CAD.Atlanta.Loading
{
    public class LoadOptions : ConvertableLoadOptions<CADLoadOptions>
    {
        public LoadOptions(string mimeType) : base(mimeType)
        {
        }

        public LoadOptions(ILoadOptions loadOptions) : base(loadOptions)
        {
        }

        public LoadOptions(string mimeType, SecureString password) : base(mimeType, password)
        {
        }

        protected override CADLoadOptions Convert()
        {
            // Returns a fresh default instance on every call, without using the MIME type or
            // password passed to the constructors.
            return new Aspose.CAD.LoadOptions();
        }
    }
}
