using MELVANIA.Core;
using MELVANIA.IO;

namespace MELVANIA.Documents.OCR.IOcrEngineExtensions
{
	using System;
	using System.Collections.Generic;
	using System.Threading;
	using System.Threading.Tasks;


	/// <summary>
	/// Methods for working with an <see cref="IOcrEngine"/>.
	/// </summary>
	public static class IOcrEngineExtensions
	{
		#region Methods

		/// <summary>
		/// The task, that is being executed, asynchronously returning the collection of recognized images to which the OCR engine was applied and the exception that can be raised.
		/// </summary>
		/// <param name="ocrEngine">The OCR engine to apply to the <paramref name="file"/>.</param>
		/// <param name="file">The file to which the <paramref name="ocrEngine"/> is applied.</param>
		/// <param name="ocrOptions">The options of the OCR engine pipeline.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <returns>The task, that is being executed, asynchronously returning the collection of recognized images to which the OCR engine was applied and the exception that can be raised.</returns>
		public static Task<IReadOnlyList<IOcrResult>> RecognizeAsync(this IOcrEngine ocrEngine, IFile file, IOcrOptions ocrOptions, CancellationToken cancellationToken) =>
			RecognizeAsync(ocrEngine, file, ocrOptions, null, cancellationToken);

		/// <summary>
		/// The task, that is being executed, asynchronously returning the collection of recognized images to which the OCR engine was applied and the exception that can be raised.
		/// </summary>
		/// <param name="ocrEngine">The OCR engine to apply to the <paramref name="file"/>.</param>
		/// <param name="file">The file to which the <paramref name="ocrEngine"/> is applied to.</param>
		/// <param name="ocrOptions">The options of the OCR engine pipeline.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <returns>The task, that is being executed, asynchronously returning the collection of recognized images to which the OCR engine was applied and the exception that can be raised.</returns>
		public static async Task<IReadOnlyList<IOcrResult>> RecognizeAsync(this IOcrEngine ocrEngine, IFile file, IOcrOptions ocrOptions,
			IProgress<IPercentageReport> progress, CancellationToken cancellationToken)
		{
			// Any exception from the engine is annotated with the file path and MIME type before
			// being rethrown, so callers can tell which file failed.
			try
			{
				// The stream takes precedence over the path; a file that has both is read from its
				// stream, and the path is never opened.
				if (file.Stream != null)
				{
					// The MIME type is passed only when the file also implements
					// IMimeTypeProvider; otherwise the engine receives null.
					return await ocrEngine.RecognizeAsync(file.Stream, (file as IMimeTypeProvider)?.MimeType, ocrOptions, progress, cancellationToken);
				}

				if (!string.IsNullOrEmpty(file.Path))
				{
					return await ocrEngine.RecognizeAsync(file.Path, (file as IMimeTypeProvider)?.MimeType, ocrOptions, progress, cancellationToken);
				}
			}
			catch (Exception exception)
			{
				// A null file reaches this catch as a NullReferenceException from file.Stream, so
				// the data is only added when there is a file to describe.
				if (file != null)
				{
					exception.AddOrUpdateData(nameof(IFile) + "." + nameof(IFile.Path), file.Path);
					exception.AddOrUpdateData(nameof(IFile) + "." + nameof(IMimeTypeProvider.MimeType), (file as IMimeTypeProvider)?.MimeType);
				}

				// A bare throw keeps the original stack trace; the added data travels with the
				// same exception object.
				throw;
			}

			// Reached only when the file has neither a stream nor a non-empty path, so there is
			// nothing to recognize.
			throw new InsufficientFileException(file);
		}

		#endregion
	}
}
