using System.Threading;
using System.Threading.Tasks;
using MELVANIA.IO;

namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// Describes the object that create an OCR engine.
	/// </summary>
	public interface IOcrEngineFactory
	{
		/// <summary>
		/// Creates an OCR engine.
		/// </summary>
		/// <param name="file">The file to which the OCR engine is applied.</param>
		/// <param name="ocrOptions">The options of the OCR engine pipeline.</param>
		/// <returns>The OCR engine or <b>null</b>.</returns>
		IOcrEngine Create(IFile file, IOcrOptions ocrOptions);

		/// <summary>
		/// The task that is being executed, asynchronously creating an OCR engine and returning <see cref="Task{IOcrEngine}.Result"/>.
		/// </summary>
		/// <param name="file">The file to which the OCR engine is applied.</param>
		/// <param name="ocrOptions">The options of the OCR engine pipeline.</param>
		/// <param name="cancellationToken">The <see cref="CancellationToken"/>.</param>
		/// <returns>The task that is being executed, asynchronously creating an OCR engine and returning <see cref="Task{IOcrEngine}.Result"/>.</returns>
		Task<IOcrEngine> CreateAsync(IFile file, IOcrOptions ocrOptions, CancellationToken cancellationToken);
	}
}
