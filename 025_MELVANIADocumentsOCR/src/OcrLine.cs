namespace MELVANIA.Documents.OCR
{
	using System.Collections.Generic;
	using System.Diagnostics;
	using System.Drawing;
	using System.Linq;

	/// <summary>
	/// Describes the line.
	/// </summary>
	[DebuggerDisplay("Text={" + nameof(Text) + "}")]
	public class OcrLine : IOcrLine
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="OcrLine"/> class.
		/// </summary>
		/// <param name="text">The recognized line text.</param>
		public OcrLine(string text)
		{
			this.Text = text;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrLine"/> class.
		/// </summary>
		/// <param name="text">The recognized line text.</param>
		/// <param name="words">The collection of words in this line.</param>
		public OcrLine(string text, IReadOnlyList<IOcrWord> words) : this(text) => this.Words = words;

		#region Properties

		/// <inheritdoc/>
		public string Text { get; }

		/// <inheritdoc/>
		public IReadOnlyList<IOcrWord> Words { get; }

		#endregion

		#region Methods

		/// <summary>
		/// Returns the rectangle which is determined by all <see cref="Words"/> 
		/// </summary>
		/// <returns>The rectangle which is determined by all <see cref="Words"/>.</returns>
		public RectangleF GetRectangle() => GetRectangle(this);

		/// <summary>
		/// Returns the rectangle which is determined by the <paramref name="ocrLine"/>  <see cref="IOcrLine.Words"/>.
		/// </summary>
		/// <param name="ocrLine">The <see cref="IOcrLine"/>.</param>
		/// <returns>The rectangle which is determined by the <paramref name="ocrLine"/>  <see cref="IOcrLine.Words"/>.</returns>
		public static RectangleF GetRectangle(IOcrLine ocrLine)
		{
			// Words must be non-null and non-empty: Min on an empty sequence throws
			// InvalidOperationException, and a null Words throws as well.
			float X = ocrLine.Words.Select(word => word.Rectangle.X).Min();
			float Y = ocrLine.Words.Select(word => word.Rectangle.Y).Min();

			// Width is the rightmost word edge minus the leftmost X; for words at X=10 width 20
			// and X=40 width 15, it is 55 - 10 = 45.
			float Width = ocrLine.Words.Select(word => word.Rectangle)
				.Select(rectangle => rectangle.Location.X + rectangle.Size.Width).Max() - X;
			// Height is computed the same way from the lowest bottom edge, so the rectangle
			// encloses every word.
			float Height = ocrLine.Words.Select(word => word.Rectangle)
				.Select(rectangle => rectangle.Location.Y + rectangle.Size.Height).Max() - Y;

			return new RectangleF(X, Y, Width, Height);
		}

		#endregion
	}
}
