' Creates presentation save options from a format or a MIME type. Pdf, Html and Mhtml get new
' objects, and Original returns the shared instance. Any other format throws
' SaveFormatNotSupportedException, which lists the supported formats.
Imports MELVANIA.Documents.Saving


Namespace Slides.Saving

	Public Class SaveOptionsFactory

		Public Shared Function Create(saveFormat As SaveFormat) As ISaveOptions
			Select Case saveFormat
				Case SaveFormat.Pdf : Return New PdfSaveOptions()
				Case SaveFormat.Html, SaveFormat.Mhtml : Return New HtmlSaveOptions(saveFormat)
				Case SaveFormat.Original : Return MELVANIA.Documents.Saving.SaveOptions.Original
				Case Else : Throw New SaveFormatNotSupportedException(saveFormat, SaveOptions.SupportedSaveFormats)
			End Select
		End Function

		Public Shared Function CreateByMimeType(mimeType As String) As ISaveOptions
			Return SaveOptionsFactory.Create(SaveFormatConverter.ConvertFromMimeType(mimeType))
		End Function

	End Class

End Namespace
