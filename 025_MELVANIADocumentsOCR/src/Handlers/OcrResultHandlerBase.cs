using System;
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using MELVANIA.Documents.Saving;
using MELVANIA.IO;

namespace MELVANIA.Documents.OCR.Handlers
{
	/// <summary>
	/// Base class for the <see cref="IOcrResultHandler"/>.
	/// </summary>
	public abstract class OcrResultHandlerBase : IOcrResultHandler
	{
		/// <inheritdoc/>
		public abstract bool Apply(IReadOnlyList<IOcrResult> ocrResults, IProgress<IPercentageReport> progress);

		/// <inheritdoc/>
		public virtual async Task<bool> ApplyAsync(IReadOnlyList<IOcrResult> ocrResults, IProgress<IPercentageReport> progress, CancellationToken cancellationToken) =>
			await Task.Run(() => this.Apply(ocrResults, progress), cancellationToken);

		/// <inheritdoc/>
		public abstract void Save(IFile file, ISaveOptions saveOptions);

		/// <inheritdoc/>
		public virtual async Task SaveAsync(IFile file, ISaveOptions saveOptions, CancellationToken cancellationToken) =>
			await Task.Run(() => this.Save(file, saveOptions), cancellationToken);
	}
}
