using System.Threading;
using System.Threading.Tasks;
using MELVANIA.IO;

namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// Base class for an <see cref="IOcrEngineFactory"/>.
	/// </summary>
	public abstract class OcrEngineFactoryBase : IOcrEngineFactory
	{
		/// <inheritdoc/>
		public abstract IOcrEngine Create(IFile file, IOcrOptions options);

		/// <inheritdoc/>
		public virtual async Task<IOcrEngine> CreateAsync(IFile file, IOcrOptions options, CancellationToken cancellationToken) => await Task.Run(() =>
			this.Create(file, options), cancellationToken);

		/// <summary>
		/// Verifies the <paramref name="ocrEngine"/> by checking its ability to recognize text in a document where the language specified by <paramref name="options"/> is used.
		/// </summary>
		/// <param name="ocrEngine">The OCR engine to verify.</param>
		/// <param name="options">The options of the OCR engine pipeline.</param>
		/// <returns>The verified OCR engine or <b>null</b>, if <see cref="IOcrEngine.IsLanguageSupported(string)"/> returns <b>false</b>.</returns>
		protected IOcrEngine VerifyEngine(IOcrEngine ocrEngine, IOcrOptions options)
		{
			// Unlike OcrEngine.VerifyLanguage, an unsupported language yields null here instead of
			// an exception, which matches the factory's "engine or null" contract.
			string languageName = options.LanguageName;

			// A null or empty language name skips the check, so the engine is returned without
			// asking it about any language.
			if (!string.IsNullOrEmpty(languageName) && !ocrEngine.IsLanguageSupported(languageName))
			{
				return null;
			}

			return ocrEngine;
		}
	}
}
