' Creates LoadOptions from a MIME type or an IFile; every overload ends in the format-and-stream
' version, which takes its encoding from TryGetPreferredEncoding on the same stream.
Imports MELVANIA.IO

Namespace Words
	Public Class LoadOptionsFactory
		Public Shared Function Create(stream As System.IO.Stream, mimeType As String) As LoadOptions
			Return Create(LoadFormatConverter.ConvertFromMimeType(mimeType), stream)
		End Function

		Public Shared Function Create(file As IFile) As LoadOptions
			Return Create(LoadFormatConverter.ConvertFromMimeType(file.MimeType), file.Stream)
		End Function

		Public Shared Function Create(loadFormat As LoadFormat, stream As System.IO.Stream) As LoadOptions
			Return New LoadOptions(loadFormat) With {.Encoding = MELVANIA.IO.Stream.TryGetPreferredEncoding(stream)}
		End Function

	End Class
End Namespace
