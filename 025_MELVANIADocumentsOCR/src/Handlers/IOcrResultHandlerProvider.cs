namespace MELVANIA.Documents.OCR.Handlers
{
	/// <summary>
	/// Describes the <see cref="IOcrResultHandler"/>.
	/// </summary>
	public interface IOcrResultHandlerProvider
	{
		/// <summary>
		/// Gets the <see cref="IOcrResultHandler"/>.
		/// </summary>
		IOcrResultHandler OcrResultHandler { get; }
	}
}
