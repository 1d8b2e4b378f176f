namespace MELVANIA.Documents.OCR
{
	using System.Diagnostics;
	using System.Drawing;

	/// <summary>
	/// Describes the line word.
	/// </summary>
	[DebuggerDisplay("Text={" + nameof(Text) + "}")]
	public class OcrWord : IOcrWord
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="OcrWord"/> class.
		/// </summary>
		/// <param name="text">The recognized word text.</param>
		public OcrWord(string text) => this.Text = text;

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrWord"/> class.
		/// </summary>
		/// <param name="text">The recognized word text.</param>
		/// <param name="rectangle">The bounding rectangle of the word.</param>
		public OcrWord(string text, RectangleF rectangle) : this(text) => this.Rectangle = rectangle;

		/// <inheritdoc/>
		public string Text { get; }

		/// <inheritdoc/>
		public RectangleF Rectangle { get; }
	}
}
