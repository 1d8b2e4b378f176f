namespace MELVANIA.Documents.OCR
{
	using System.Drawing;

	/// <summary>
	/// Describes the word at the <see cref="IOcrLine"/>.
	/// </summary>
	public interface IOcrWord
	{
		/// <summary>
		/// Gets the <see cref="IOcrWord"/> text or <b>null</b>.
		/// </summary>
		string Text { get; }

		/// <summary>
		/// Gets the bounding rectangle for all <see cref="Text"/> in the <see cref="IOcrWord"/>.
		/// </summary>
		RectangleF Rectangle { get; }
	}
}
