' Converts the document to a PDF standard format and then rebuilds the wrappers around the
' converted document. The overload without a log stream collects the Aspose conversion log in a
' memory stream. It writes that log, XML-formatted, to the logger only when information logging is
' confirmed and the log is not empty. The logStream overload hands the log to the caller instead.
Imports System.IO
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Xml

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Public Methods "

		Public Function ConvertToFormat(format As MELVANIA.Documents.Pdf.PdfFormat) As Boolean _
		Implements IStandardPdfDocument.ConvertToFormat
			Return Invoker.Invoke(Function() Me.ConvertToFormatCore(format))
		End Function

		Friend Function ConvertToFormatCore(format As MELVANIA.Documents.Pdf.PdfFormat) As Boolean _
		Implements IStandardPdfDocument.ConvertToFormatCore
			Dim stream As Stream = Nothing
			Try
				stream = New MemoryStream
				Dim result As Boolean = ConvertToFormatCore(format, stream)
				If stream.CanRead AndAlso (stream.Length <> 0) Then
					Logger.GetOrCreateLogger _
						  .Confirm(LogLevel.Information)?.Log("Convert pdf to specific pdf format log",
															  New XmlFormatter().Format(stream))
				End If
				Return result
			Finally
				stream?.Dispose()
			End Try
		End Function

		Public Function ConvertToFormat(format As MELVANIA.Documents.Pdf.PdfFormat, logStream As Stream) As Boolean
			Return Invoker.Invoke(Function() Me.ConvertToFormatCore(format, logStream))
		End Function

		Public Function ConvertToFormatCore(format As MELVANIA.Documents.Pdf.PdfFormat, logStream As Stream) As Boolean
			Dim asposePdfFormat As Aspose.Pdf.PdfFormat = format.ToPdfFormat
			' ErrorAction None leaves conversion errors in place rather than deleting the
			' offending objects.
			Dim result As Boolean = ConvertToFormat(New Aspose.Pdf.PdfFormatConversionOptions(asposePdfFormat) With {
				.ErrorAction = Aspose.Pdf.ConvertErrorAction.None, .LogStream = logStream
			})
			Return result
		End Function

		Friend Function ConvertToFormat(options As Aspose.Pdf.PdfFormatConversionOptions) As Boolean
			Dim result As Boolean = Document.Convert(options)
			' Re-running SetDocument on the same document refreshes the metadata, attachments,
			' pages and encryption flag after conversion.
			If result Then
				SetDocument(Document)
			End If
			Return result
		End Function

#End Region

	End Class
End Namespace
