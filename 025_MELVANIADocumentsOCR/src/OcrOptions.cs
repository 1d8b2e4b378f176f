namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// Options of the OCR engine pipeline.
	/// </summary>
	public class OcrOptions : IOcrOptions
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="OcrOptions"/> class.
		/// </summary>
		public OcrOptions() : this(string.Empty, MELVANIA.Range.Total)
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrOptions"/> class.
		/// </summary>
		/// <param name="language">The language that will be used for a recognition.</param>
		public OcrOptions(string language) : this(language, MELVANIA.Range.Total)
		{
		}

		/// <summary>
		/// Initializes a new instance of the <see cref="OcrOptions"/> class.
		/// </summary>
		/// <param name="language">The language that will be used for a recognition.</param>
		/// <param name="range">The document pages or items, that need to be recognized.</param>
		public OcrOptions(string language, IRange range)
		{
			// The parameterless constructor stores an empty language name;
			// OcrEngineFactoryBase.VerifyEngine treats an empty name as "no language to check".
			this.LanguageName = language;
			// Both shorter constructors pass MELVANIA.Range.Total here.
			this.Range = range;
		}

		#region IOcrOptions

		/// <inheritdoc/>
		public string LanguageName { get; }

		/// <inheritdoc/>
		public IRange Range { get; }

		#endregion
	}
}
