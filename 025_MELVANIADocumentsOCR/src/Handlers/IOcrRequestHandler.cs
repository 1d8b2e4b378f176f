namespace MELVANIA.Documents.OCR.Handlers
{
	/// <summary>
	/// Describes the OCR request handler.
	/// </summary>
	/// <typeparam name="TDocument">Document type.</typeparam>
	public interface IOcrRequestHandler<TDocument>
	{
		/// <summary>
		/// Gets the OCR request for the <paramref name="document"/>.
		/// </summary>
		/// <param name="document">The document to get the OCR request.</param>
		/// <returns>True if the request is a success.</returns>
		bool Request(TDocument document);
	}
}
