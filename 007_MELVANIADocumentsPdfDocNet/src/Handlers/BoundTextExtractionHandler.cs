/*
 * Extracts text from the document it is bound to. Each call fetches the provider's internal docnet
 * reader and passes it to the static routine that TextExtractionHandler shares.
 */
using MELVANIA.Documents.Handlers;
using MELVANIA.Documents.Loading;
using Docnet.Core.Readers;
using MELVANIA.Documents.Pdf.DocNet.Handlers;

namespace MELVANIA.Documents.Pdf.DocNet.Handlers
{
    /// <summary>
    /// Basic implementation of a <see cref="ITextExtractionHandler"/>.
    /// </summary>
    public class BoundTextExtractionHandler : BoundTextExtractionHandlerBase<DocumentBase<IDocReader>, IDocReader>
    {
        public BoundTextExtractionHandler(DocumentBase<IDocReader> documentProvider)
            : base(documentProvider)
        { }
        /// <summary>
        /// The reader is fetched anew on every call, so the result follows whatever document the
        /// provider holds at that moment.
        /// </summary>
        public override string ExtractText(ITextExtractionOptions textExtractionOptions)
            => TextExtractionHandler.ExtractText(DocumentProvider.GetInternalDocument(), textExtractionOptions);
    }
}
