/*
 * Turns a range of pages from a docnet reader into one string, with each page's text in readable
 * order. The instance method takes the provider's current document and hands it to the static
 * routine, which the bound handler also calls. Before reading, that routine converts the requested
 * range into zero-based page indices.
 */
using MELVANIA.Documents.Handlers;
using Docnet.Core.Readers;
using System;
using System.Text;
using DocnetExtended;
using MELVANIA;

namespace MELVANIA.Documents.Pdf.DocNet.Handlers
{
    /// <summary>
    /// Basic implementation of a <see cref="ITextExtractionHandler"/>.
    /// </summary>
    public class TextExtractionHandler : TextExtractionHandlerBase<IDocReader>
    {
        public TextExtractionHandler(IInternalDocumentProvider<IDocReader> documentProvider)
            : base(documentProvider)
        { }

        public override string ExtractText(ITextExtractionOptions textExtractionOptions)
            => ExtractText(DocumentProvider.GetDocument(), textExtractionOptions);

        internal static string ExtractText(IDocReader document, ITextExtractionOptions textExtractionOptions)
        {
            // returns null only if the pages don't contain any text.
            StringBuilder stringBuilder = new StringBuilder();
            IRange range = VerifyRange(document, textExtractionOptions.Range);
            // End is inclusive here, because VerifyRange has already turned the range into
            // zero-based indices.
            for (int i = range.Start; i <= range.End; i++)
            {
                using (OrderedPageTextReader pageReader = new OrderedPageTextReader(document, i))
                {
                    string pageText = pageReader.GetTextInReadableOrder();
                    // Blank or whitespace-only pages add nothing, not even an empty line.
                    if(!string.IsNullOrWhiteSpace(pageText))
                    {
                        stringBuilder.AppendLine(pageText);
                    }
                }
            }
            // The result is null, not an empty string, when no page in the range had any text.
            if (stringBuilder.Length == 0)
                return null;
            return stringBuilder.ToString();
        }
        private static IRange VerifyRange(IDocReader document, IRange range)
        {
            if (range == Pages.Total)
                return new MELVANIA.Range(0, document.GetPageCount() - 1);
            if (range == Pages.FirstOnly)
                return new MELVANIA.Range(0);

            // Other ranges count from 1 and are clamped to the document. A range of 0 to 10 on a
            // five-page document becomes 1 to 5 and returns indices 0 to 4.
            int documentPageCount = document.GetPageCount();
            int start = range.Start >= 1 ? range.Start : 1;
            int end = range.End <= documentPageCount ? range.End : documentPageCount;
            return new Range(start - 1, end - 1);
        }
    }
}
