using System;
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using MELVANIA.Documents.Saving;

namespace MELVANIA.Documents.OCR.Handlers
{
	/// <summary>
	/// Describes the object, where the OCR result is handled.
	/// </summary>
	public interface IOcrResultHandler : IDocumentSaver
	{
		/// <summary>
		/// Applies the OCR results.
		/// </summary>
		/// <param name="ocrResults">The collection of OCR results to apply.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <returns><b>true</b>, if processing is a success.</returns>
		bool Apply(IReadOnlyList<IOcrResult> ocrResults, IProgress<IPercentageReport> progress);

		/// <summary>
		/// The task, that is being executed, asynchronously returning <see cref="System.Threading.Tasks.Task{Boolean}.Result"/>.
		/// </summary>
		/// <param name="ocrResults">The collection of OCR results, obtained by recognition.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <returns>The task, that is being executed, asynchronously returning <see cref="System.Threading.Tasks.Task{Boolean}.Result"/>.</returns>
		Task<bool> ApplyAsync(IReadOnlyList<IOcrResult> ocrResults, IProgress<IPercentageReport> progress, CancellationToken cancellationToken);
	}
}
