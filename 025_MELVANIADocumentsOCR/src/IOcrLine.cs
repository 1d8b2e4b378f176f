namespace MELVANIA.Documents.OCR
{
	using System.Collections.Generic;

	/// <summary>
	/// Describes the line.
	/// </summary>
	public interface IOcrLine
	{
		/// <summary>
		/// Gets the <see cref="IOcrLine"/> text.
		/// </summary>
		string Text { get; }

		/// <summary>
		/// Gets the collection of all words in this line or <b>null</b>.
		/// </summary>
		IReadOnlyList<IOcrWord> Words { get; }
	}
}
