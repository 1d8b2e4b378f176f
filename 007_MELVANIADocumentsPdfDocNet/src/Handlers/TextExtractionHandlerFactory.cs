/*
 * Builds text extraction handlers only for PDF files and returns null for any other file. Each
 * call loads the file into a new Document and wraps it in a BoundTextExtractionHandler. The load
 * can run synchronously or asynchronously with a cancellation token.
 */
using MELVANIA.Documents.Handlers;
using MELVANIA.Documents.Pdf.DocNet;
using MELVANIA.IO;
using MELVANIA.Documents.Mapping.FileTypes;
using System.Threading.Tasks;
using System.Threading;

namespace MELVANIA.Documents.Pdf.DocNet.Handlers
{
    public class TextExtractionHandlerFactory : ITextExtractionHandlerFactory
    {
        Document CreateDocument() => new Document();
        ITextExtractionHandler CreateTextExtractionHandler(Document document) => new BoundTextExtractionHandler(document);
        public ITextExtractionHandler Create(IFile file)
        {
            if (!MimeTypes.IsPortableDocumentFormat(file))
                return null;

            Document document = CreateDocument();
            // The load finishes before the handler is created, so extraction works on a reader
            // that is already open.
            document.Load(file);
            return CreateTextExtractionHandler(document);
        }
        public async Task<ITextExtractionHandler> CreateAsync(IFile file, CancellationToken cancellationToken)
        {
            if (!MimeTypes.IsPortableDocumentFormat(file))
                return null;

            Document document = CreateDocument();
            await document.LoadAsync(file, cancellationToken);
            return CreateTextExtractionHandler(document);
        }
    }
}
