/*
 * Registers Document as the handler for every MIME type of the CadRaster generic type, plus SVG,
 * all in a single mapping.
 */
using System.Collections.Generic;
using System.Linq;
using MELVANIA.Documents.Mapping.FileTypes;

namespace MELVANIA.Documents.CAD.Atlanta
{
    public class DocumentMappingsFactory : DocumentMappingsFactoryBase
    {
        public override IReadOnlyCollection<IDocumentMapping> Create()
        {
            var documentMappings = new List<IDocumentMapping>();

            // Append adds SVG after the CadRaster types. If that list already contains it, the
            // duplicate is kept.
            var compatibleMimeTypes = Types.GetMimeTypes(GenericType.CadRaster).Append("image/svg+xml");

            documentMappings.Add(CreateDocumentMapping<Document>(compatibleMimeTypes));

            return documentMappings;
        }
    }
}
