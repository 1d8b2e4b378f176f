using System;
using System.Collections.Generic;
using System.IO;
using System.Threading;
using System.Threading.Tasks;

namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// The OCR engine API that integrates with a synchronous and asynchronous OCR engine.
	/// </summary>
	public abstract class OcrEngine : IOcrEngine
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="OcrEngine"/> class.
		/// </summary>
		public OcrEngine() =>
			this.DefaultLanguageName = "en";

		#region IOcrEngine

		/// <inheritdoc/>
		public string DefaultLanguageName { get; }

		/// <inheritdoc/>
		public abstract bool IsLanguageSupported(string languageName);

		#endregion
		#region Methods

		/// <summary>
		/// Verifies the language name on the supporting by the <see cref="OcrEngine"/> is performed.
		/// </summary>
		/// <param name="languageName">The language name of the document to verify.</param>
		protected void VerifyLanguage(string languageName)
		{
			// Derived engines call this before recognizing; the rejection itself goes through the
			// overridable throw method below.
			if (!this.IsLanguageSupported(languageName))
			{
				this.ThrowLanguageNotSupportedException(languageName);
			}
		}

		/// <summary>
		///  Throws the <see cref="LanguageNotSupportedException"/> on the supporting the language name by the <see cref="OcrEngine"/>.
		/// </summary>
		/// <param name="languageName">The language name of the document to verify.</param>
		protected virtual void ThrowLanguageNotSupportedException(string languageName)
		{
			// Overrides can raise a different exception; an override that returns without throwing
			// lets VerifyLanguage continue with the unsupported language.
			throw new LanguageNotSupportedException(languageName);
		}

		/// <inheritdoc/>
		public virtual async Task<IReadOnlyList<IOcrResult>> RecognizeAsync(string path, string mimeType, IOcrOptions options,
			IProgress<IPercentageReport> progress, CancellationToken cancellationToken)
		{
			// The stream is disposed only after the awaited recognition finishes, because the
			// await sits inside the using block.
			using (var fileStream = File.OpenRead(path))
			{
				return await this.RecognizeAsync(fileStream, mimeType, options, progress, cancellationToken);
			}
		}

		#endregion
		#region RecognizeAsync

		/// <summary>
		/// The task that is being executed, asynchronously applying the OCR engine to the <paramref name="stream"/> and returning the collection of recognized text result.
		/// </summary>
		/// <param name="stream">The source document <see cref="Stream"/>.</param>
		/// <param name="mimeType">The MIME type of the source document.</param>
		/// <param name="options">The options of the OCR engine pipeline.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <returns>The task that is being executed, asynchronously applying the OCR engine to the <paramref name="stream"/> and returning the collection of recognized text result.</returns>
		public async Task<IReadOnlyList<IOcrResult>> RecognizeAsync(Stream stream, string mimeType, IOcrOptions options,
			CancellationToken cancellationToken) => await this.RecognizeAsync(stream, mimeType, options, null, cancellationToken);

		/// <inheritdoc/>
		public abstract Task<IReadOnlyList<IOcrResult>> RecognizeAsync(Stream stream, string mimeType, IOcrOptions options,
			IProgress<IPercentageReport> progress, CancellationToken cancellationToken);

		#endregion
	}
}
