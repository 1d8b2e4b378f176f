namespace MELVANIA.Documents.OCR
{
	using System.Collections.Generic;
	using System.Drawing;

	/// <summary>
	/// Describes the recognized text.
	/// </summary>
	public interface IOcrResult
	{
		/// <summary>
		/// Gets the source document text.
		/// </summary>
		string Text { get; }

		/// <summary>
		/// Gets the collection of lines in the source document <see cref="Text"/> or <b>null</b>.
		/// </summary>
		IReadOnlyList<IOcrLine> Lines { get; }

		/// <summary>
		/// Gets the text angle. If <b>null</b>, then the image is recognized as the text is horizontal (the angle is 0°).
		/// </summary>
		/// <remarks>A range of values is from 0° to 90°.</remarks>
		double? TextAngle { get; }

		/// <summary>
		/// Gets the image size of the image being recognized before the <see cref="TextAngle"/> was defined.
		/// </summary>
		Size ImageSize { get; }

		/// <summary>
		/// Gets the page number that was recognized in the document or <b>null</b>.
		/// </summary>
		int? PageIndex { get; }
	}
}
