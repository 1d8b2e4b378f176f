namespace MELVANIA.Documents.OCR
{
	using System.Collections.Generic;
	using System.Drawing;
	using System.Linq;
	using MELVANIA.Core.Collections;

	/// <summary>
	/// Describes the recognized text.
	/// </summary>
	public class OcrResult : IOcrResult
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="OcrResult"/> class.
		/// </summary>
		/// <param name="text">The recognized text.</param>
		public OcrResult(string text) => this.Text = text;

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrResult"/> class.
		/// </summary>
		/// <param name="text">The recognized text.</param>
		/// <param name="lines">The collection of lines in the recognized <see cref="Text"/>.</param>
		public OcrResult(string text, IReadOnlyList<IOcrLine> lines) : this(text) => this.Lines = lines;

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrResult"/> class.
		/// </summary>
		/// <param name="text">The recognized text.</param>
		/// <param name="lines">The collection of lines in the recognized <see cref="Text"/>.</param>
		/// <param name="textAngle">The text angle. If <b>null</b>, then the image is recognized as the text is horizontal (the angle is 0°).</param>
		/// <param name="imageSize">The recognized image size.</param>
		public OcrResult(string text, IReadOnlyList<IOcrLine> lines, double? textAngle, Size imageSize) : this(text, lines)
		{
			this.TextAngle = textAngle;
			this.ImageSize = imageSize;
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrResult"/> class.
		/// </summary>
		/// <param name="text">The recognized text.</param>
		/// <param name="lines">The collection of lines in the recognized <see cref="Text"/>.</param>
		/// <param name="textAngle">The text angle. If <b>null</b>, then the image is recognized as the text is horizontal (the angle is 0°).</param>
		/// <param name="imageSize">The recognized image size.</param>
		/// <param name="pageIndex">The page number that was recognized in the document or <b>null</b>.</param>
		public OcrResult(string text, IReadOnlyList<IOcrLine> lines, double? textAngle, Size imageSize, int? pageIndex) : this(text, lines, textAngle,
			imageSize) => this.PageIndex = pageIndex;

		#region Properties

		/// <inheritdoc/>
		public string Text { get; }

		/// <inheritdoc/>
		public IReadOnlyList<IOcrLine> Lines { get; }

		/// <inheritdoc/>
		public double? TextAngle { get; }

		/// <inheritdoc/>
		public Size ImageSize { get; }

		/// <inheritdoc/>
		public int? PageIndex { get; }

		#endregion

		#region Methods

		/// <summary>
		/// Returns the rectangle which is determined by all <see cref="Lines"/>.
		/// </summary>
		/// <returns>The rectangle which is determined by all <see cref="Lines"/>.</returns>
		public RectangleF GetRectangle() => GetRectangle(this);

		/// <summary>
		///  Returns the rectangle which is determined by all <see cref="Lines"/>.
		/// </summary>
		/// <param name="ocrResult">The <see cref="IOcrResult"/>.</param>
		/// <returns>The rectangle which is determined by all <see cref="Lines"/>.</returns>
		public static RectangleF GetRectangle(IOcrResult ocrResult)
		{
			// Returning Empty here avoids Min and Max throwing on an empty sequence; a line
			// without words still throws inside OcrLine.GetRectangle.
			if (ocrResult.Lines.IsNullOrEmpty())
			{
				return RectangleF.Empty;
			}

			// Each line's rectangle is computed once and kept in a list, so the four passes below
			// do not recompute every word.
			var rectangles = ocrResult.Lines.Select(line => OcrLine.GetRectangle(line)).ToList();

			float X = rectangles.Select(lineRectangle => lineRectangle.X).Min();
			float Y = rectangles.Select(lineRectangle => lineRectangle.Y).Min();

			// This is the union of the line rectangles: a line spanning 5 to 50 and a line
			// spanning 0 to 30 give X=0 and Width=50.
			float Width = rectangles.Select(rectangle => rectangle.Location.X + rectangle.Size.Width).Max() - X;
			float Height = rectangles.Select(rectangle => rectangle.Location.Y + rectangle.Size.Height).Max() - Y;

			return new RectangleF(X, Y, Width, Height);
		}

		#endregion
	}
}
