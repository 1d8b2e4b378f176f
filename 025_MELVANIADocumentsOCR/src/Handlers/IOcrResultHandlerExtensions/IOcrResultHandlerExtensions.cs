namespace MELVANIA.Documents.OCR.Handlers.IOcrResultHandlerExtensions
{
	using System.Collections.Generic;
	using System.Threading.Tasks;

	/// <summary>
	/// Methods for working with an <see cref="IOcrResultHandler"/>.
	/// </summary>
	public static class IOcrResultHandlerExtensions
	{
		#region Methods

		/// <summary>
		/// Applies <paramref name="ocrResultHandler"/> to the <paramref name="ocrResult"/>.
		/// </summary>
		/// <param name="ocrResultHandler">The OCR result handler to apply to the <paramref name="ocrResult"/>.</param>
		/// <param name="ocrResult">The OCR result to which the <paramref name="ocrResultHandler"/> is applied.</param>
		/// <returns>True, if appling is a success.</returns>
		public static bool Apply(this IOcrResultHandler ocrResultHandler, IOcrResult ocrResult) => ocrResultHandler.Apply(ocrResult, null);

		/// <summary>
		/// Applies <paramref name="ocrResultHandler"/> to the <paramref name="ocrResult"/>.
		/// </summary>
		/// <param name="ocrResultHandler">The OCR result handler to apply to the <paramref name="ocrResult"/>.</param>
		/// <param name="ocrResult">The OCR result to which the <paramref name="ocrResultHandler"/> is applied.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <returns>True, if appling is a success.</returns>
		public static bool Apply(this IOcrResultHandler ocrResultHandler, IOcrResult ocrResult, System.IProgress<IPercentageReport> progress)
		{
			// The single result is wrapped in a one-item list so the handler's list-based Apply
			// does the work; one result is handled exactly like a batch of one.
			var ocrResults = new List<IOcrResult>() { ocrResult };

			// AsReadOnly hands the handler a read-only view, so it cannot add or remove items from
			// the wrapped list.
			return ocrResultHandler.Apply(ocrResults.AsReadOnly(), progress);
		}

		/// <summary>
		/// The task that is being executed, asynchronously applying <paramref name="ocrResultHandler"/> to the <paramref name="orcResult"/> and returning <see cref="Task{Boolean}.Result"/>.
		/// </summary>
		/// <param name="ocrResultHandler">The OCR result handler to apply to the <paramref name="orcResult"/>.</param>
		/// <param name="orcResult">The OCR result to which the <paramref name="ocrResultHandler"/> is applied.</param>
		/// <param name="progress">The object to report progress and cancel.</param>
		/// <param name="cancellationToken">The <see cref="System.Threading.CancellationToken"/>.</param>
		/// <returns>The task that is being executed, asynchronously applying <paramref name="ocrResultHandler"/> to the <paramref name="orcResult"/> and returning <see cref="Task{Boolean}.Result"/>.</returns>
		public static async Task<bool> ApplyAsync(this IOcrResultHandler ocrResultHandler, IOcrResult orcResult, System.IProgress<IPercentageReport> progress,
			System.Threading.CancellationToken cancellationToken)
		{
			// As in Apply, the single result becomes a one-item read-only list before the
			// handler's list-based ApplyAsync is awaited.
			var ocrResults = new List<IOcrResult>() { orcResult };

			return await ocrResultHandler.ApplyAsync(ocrResults.AsReadOnly(), progress, cancellationToken);
		}

		#endregion
	}
}
