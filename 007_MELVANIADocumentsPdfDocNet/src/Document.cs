using System;
using System.IO;
using MELVANIA.Documents.Loading;
using MELVANIA.IO;
using MELVANIA.Security;
using Stream = System.IO.Stream;
using MemoryStream = System.IO.MemoryStream;
using Docnet.Core;
using Docnet.Core.Readers;
using Docnet.Core.Models;
using MELVANIA.Documents.Saving;
using MELVANIA.Documents.Handlers;

namespace MELVANIA.Documents.Pdf.DocNet
{
    /// <summary>
    /// Represents a docnet document.
    /// </summary>
    public sealed class Document : DocumentBase<IDocReader>
    {
        protected override IDocReader LoadDocument(string path, ILoadOptions loadOptions)
        {
            IDocReader docReader = null;
            // An empty password is treated like no password, so only a non-empty one is passed to
            // the reader.
            if(SecureString.IsNullOrEmpty(loadOptions.Password))
            {
                docReader = DocLib.Instance.GetDocReader(path, GetPageDimensions());
            }
            else
            {
                docReader = DocLib.Instance.GetDocReader(path, SecureString.ConvertToString(loadOptions.Password), GetPageDimensions());
            }
            return docReader;
        }
        protected override IDocReader LoadDocument(Stream stream, ILoadOptions loadOptions)
        {
            using(MemoryStream memoryStream = new MemoryStream())
            {
                // The whole input is buffered because the byte-array overload of GetDocReader
                // needs all data up front; the caller's stream is only read, not disposed here.
                MELVANIA.IO.Stream.Copy(stream, memoryStream);
                // ToArray copies the buffer, so the reader keeps working after the MemoryStream is
                // disposed at the end of this block.
                byte[] streamData = memoryStream.ToArray();
                IDocReader docReader = null;
                if(SecureString.IsNullOrEmpty(loadOptions.Password))
                {
                    docReader = DocLib.Instance.GetDocReader(streamData, GetPageDimensions());
                }
                else
                {
                    docReader = DocLib.Instance.GetDocReader(streamData, SecureString.ConvertToString(loadOptions.Password), GetPageDimensions());
                }
                return docReader;
            }
        }
        /// <summary>
        /// Every page is opened with this fixed 2480 by 3508 size, whatever the page's own
        /// dimensions.
        /// </summary>
        PageDimensions GetPageDimensions()
            => new PageDimensions(2480, 3508);
        /// <summary>
        /// Saves the document to the given path.
        /// </summary>
        /// <remarks>
        /// Currently, you can only load a docnet document but not save it.
        /// </remarks>
        /// <param name="path">The file path (including file name, excluding the file extension) where the document should be saved.</param>
        /// <param name="saveOptions">Specifies options about saving a document.</param>
        /// <exception cref="NotImplementedException">This functionality is not supported, other than that this method will always throw this exception.</exception>
        public override void Save(string path, ISaveOptions saveOptions) => throw new NotImplementedException();
        /// <summary>
        /// Saves the document to the given stream.
        /// </summary>
        /// <remarks>
        /// Currently, you can only load a docnet document but not save it.
        /// </remarks>
        /// <param name="stream">The <see cref="System.IO.Stream"/> where the document should be saved.</param>
        /// <param name="saveOptions">Specifies options about saving a document.</param>
        /// <exception cref="NotImplementedException">This functionality is not supported, other than that this method will always throw this exception.</exception>
        public override void Save(Stream stream, ISaveOptions saveOptions) => throw new NotImplementedException();
        /// <summary>
        /// The text extraction handler is only registered for a loaded reader; setting null leaves
        /// the previous handler in place.
        /// </summary>
        protected override void SetDocument(IDocReader document)
        {
            base.SetDocument(document);
            if(document != null)
            {
                SetTextExtractionHandler(new Handlers.TextExtractionHandler(this));
            }
        }
        /// <summary>
        /// Closes the document and discards the metadata information about it.
        /// </summary>
        public override void Close()
        {
            // The reader is disposed before the base class clears its state, so it is released
            // while it is still reachable; a null reader is skipped.
            Document?.Dispose();
            base.Close();
        }
    }
}
