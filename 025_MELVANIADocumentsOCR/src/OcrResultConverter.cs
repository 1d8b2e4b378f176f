using System.Collections.Generic;
using System.Text;

namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// Converter from <see cref="OcrResult"/> object to <see cref="string"/>.
	/// </summary>
	public class OcrResultConverter
	{
		/// <summary>
		/// Converts <paramref name="ocrResult"/> to <see cref="string"/>.
		/// </summary>
		/// <param name="ocrResult">The OCR result to convert to <see cref="string"/>.</param>
		/// <returns>The <see cref="string"/> converted from <paramref name="ocrResult"/>.</returns>
		public string ToString(IOcrResult ocrResult)
		{
			// A single result goes through the same path as a collection, so the output format is
			// identical.
			var ocrResults = new List<IOcrResult>() { ocrResult };

			return this.ToString(ocrResults);
		}

		/// <summary>
		/// Converts <paramref name="ocrResults"/> to <see cref="string"/>.
		/// </summary>
		/// <param name="ocrResults">The collection of OCR results to convert to <see cref="string"/>.</param>
		/// <returns>The <see cref="string"/> converted from <paramref name="ocrResults"/>.</returns>
		public string ToString(IEnumerable<IOcrResult> ocrResults)
		{
			var convertedStringBuilder = new StringBuilder();

			foreach (var ocrResult in ocrResults)
			{
				// Results without lines contribute nothing; a result's Text property is never used
				// here.
				if (ocrResult.Lines != null)
				{
					foreach (var line in ocrResult.Lines)
					{
						// Every line ends with a line terminator, the last one included; no
						// results or no lines give an empty string.
						convertedStringBuilder.AppendLine(line.Text);
					}
				}
			}

			return convertedStringBuilder.ToString();
		}
	}
}
