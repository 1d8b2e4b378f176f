using System;
using System.Globalization;

namespace MELVANIA.Documents.OCR
{
	/// <summary>
	/// The exception that is thrown by <see cref="OcrEngine.VerifyLanguage(string)"/>, when <see cref="OcrEngine.IsLanguageSupported(string)"/> returns <b>false</b>.
	/// </summary>
	public class LanguageNotSupportedException : NotSupportedException
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="LanguageNotSupportedException"/> class and returns (from <see cref="Exception.Message"/>) that the selected <paramref name="languageName"/> is not supported by OCR.
		/// </summary>
		/// <param name="languageName">The language name, which is not supported by OCR.</param>
		public LanguageNotSupportedException(string languageName) : base(GetExceptionMessage(languageName))
		{
		}

		#region Methods

		private static string GetExceptionMessage(string languageName)
		{
			// The CultureInfo constructor throws for a name it does not recognize, so an invalid
			// language name surfaces as that error instead of this exception.
			var cultureInfo = new CultureInfo(languageName);

			// The pattern's first slot takes the display name and the second the culture name, for
			// example "English" and "en".
			return string.Format(Properties.Resources.strLanguageNotSupportedExceptionMessagePattern, cultureInfo.DisplayName, cultureInfo.Name);
		}

		#endregion
	}
}
