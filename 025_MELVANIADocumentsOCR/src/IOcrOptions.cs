namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// Describes the options of the OCR engine pipeline.
	/// </summary>
	public interface IOcrOptions
	{
		/// <summary>
		/// Gets the language name that will be used for a recognition.
		/// </summary>
		string LanguageName { get; }

		/// <summary>
		/// Gets the document pages or items, that need to be recognized.
		/// </summary>
		IRange Range { get; }
	}
}
