using MELVANIA.IO;

namespace MELVANIA.Documents.OCR
{
	using System;
	using System.Collections.Generic;
	using System.IO;
	using System.Threading;
	using System.Threading.Tasks;

	/// <summary>
	/// Describes the engine that performs OCR text in images on the source document.
	/// </summary>
	public interface IOcrEngine
	{
		#region Methods

		/// <summary>
		/// Determines if the language is supported.
		/// </summary>
		/// <param name="languageName">The language name of the document to verify.</param>
		/// <returns><b>true</b> if the language is supported; otherwise <b>false</b>.</returns>
		bool IsLanguageSupported(string languageName);

		/// <summary>
		/// The asynchronous task, that is being executed, asynchronously applying the OCR engine to the document file <paramref name="path"/>
		/// and returning the recognized text result.
		/// </summary>
		/// <param name="path">The source document file path.</param>
		/// <param name="mimeType">The document MIME type.</param>
		/// <param name="options">The options of the OCR engine pipeline.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <exception cref="OperationCanceledException">An asynchronous task that is executing was canceled.</exception>
		/// <exception cref="ArgumentNullException"><paramref name="path"/> is <b>null</b>.</exception>
		/// <exception cref="ArgumentNullException"><paramref name="options"/> is <b>null</b>.</exception>
		/// <returns>The asynchronous task, that is being executed, asynchronously applying the OCR engine to the document file <paramref name="path"/> and returning the recognized text result.</returns>
		Task<IReadOnlyList<IOcrResult>> RecognizeAsync(string path, string mimeType, IOcrOptions options, IProgress<IPercentageReport> progress,
			CancellationToken cancellationToken);

		/// <summary>
		/// The asynchronous task, that is being executed, asynchronously applying the OCR engine to the the <paramref name="stream"/> and returning the recognized text result.
		/// </summary>
		/// <param name="stream">The source document <see cref="Stream"/>.</param>
		/// <param name="mimeType">The document MIME type.</param>
		/// <param name="options">The options of the OCR engine pipeline.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <exception cref="OperationCanceledException">An asynchronous task that is executing was canceled.</exception>
		/// <exception cref="ArgumentNullException"><paramref name="stream"/> is <b>null</b>.</exception>
		/// <exception cref="ArgumentNullException"><paramref name="options"/> is <b>null</b>.</exception>
		/// <returns>The asynchronous task, that is being executed, asynchronously applying the OCR engine to the the <paramref name="stream"/> and
		/// returning the recognized text result.</returns>
		Task<IReadOnlyList<IOcrResult>> RecognizeAsync(Stream stream, string mimeType, IOcrOptions options, IProgress<IPercentageReport> progress,
			CancellationToken cancellationToken);

		#endregion
	}
}
