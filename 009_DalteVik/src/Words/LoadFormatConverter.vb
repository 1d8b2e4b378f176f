' Translates between this library's LoadFormat, the Aspose.Words LoadFormat, MIME types, file
' types, file paths and streams, both as a TypeConverter and as shared helpers. Path and stream
' input go through Aspose.Words format detection and then ConvertFromWords; MIME input goes
' through the file-type lookup and then ConvertFromFileType. ConvertToWords and ConvertFromWords
' mirror each other for Doc, DocX, Html, MHtml, Rtf and Text, and each maps every other value to
' Auto, so unknown input ends up as automatic detection rather than an error.
Imports System.ComponentModel
Imports Aspose.Words
Imports MELVANIA.Documents.Mapping.FileTypes

Namespace Words
	Public Class LoadFormatConverter
		Inherits TypeConverter

		Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
			' Only the Aspose.Words LoadFormat is added as a target; other targets fall to the
			' base converter.
			If destinationType Is GetType(Aspose.Words.LoadFormat) Then
				Return True
			End If
			Return MyBase.CanConvertTo(context, destinationType)
		End Function

		Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As System.Globalization.CultureInfo, value As Object, destinationType As Type) As Object
			If destinationType Is GetType(Aspose.Words.LoadFormat) Then
				' The value is read as an integer and cast to this library's LoadFormat before
				' mapping, so it must be that enum or a number convertible to it.
				Return ConvertToWords(CType(CInt(value), LoadFormat))
			End If
			Return MyBase.ConvertTo(context, culture, value, destinationType)
		End Function

		''' <summary>
		''' Each of the six listed formats maps to its same-named Aspose.Words value; anything else
		''' becomes Aspose.Words Auto.
		''' </summary>
		Friend Shared Function ConvertToWords(loadFormat As LoadFormat) As Aspose.Words.LoadFormat
			Select Case loadFormat
				Case LoadFormat.Doc
					Return Aspose.Words.LoadFormat.Doc
				Case LoadFormat.DocX
					Return Aspose.Words.LoadFormat.Docx
				Case LoadFormat.Html
					Return Aspose.Words.LoadFormat.Html
				Case LoadFormat.MHtml
					Return Aspose.Words.LoadFormat.Mhtml
				Case LoadFormat.Rtf
					Return Aspose.Words.LoadFormat.Rtf
				Case LoadFormat.Text
					Return Aspose.Words.LoadFormat.Text
				Case Else
					Return Aspose.Words.LoadFormat.Auto
			End Select
		End Function

		Public Shared Function ConvertToMimeType(loadFormat As LoadFormat) As String
			Select Case loadFormat
				Case LoadFormat.Doc
					Return "application/msword"
				Case LoadFormat.DocX
					Return "application/vnd.openxmlformats-officedocument.wordprocessingml.document"
				Case LoadFormat.Html
					Return "text/html"
				Case LoadFormat.MHtml
					' MHtml has no fixed string here; its enum name gives the extension ".MHtml",
					' whose MIME type comes from the shared type lookup.
					Return Types.GetMimeTypeByExtension("." & loadFormat.ToString())
				Case LoadFormat.Rtf
					Return "text/rtf"
				Case LoadFormat.Text
					Return "text/plain"
				' Auto and any unlisted format give an empty string, which the LoadOptions
				' constructor then passes on as the MIME type.
				Case Else
					Return String.Empty
			End Select
		End Function

		Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
			If sourceType Is GetType(Aspose.Words.LoadFormat) OrElse sourceType Is GetType(String) OrElse sourceType Is GetType(IO.Stream) Then
				Return True
			End If
			Return MyBase.CanConvertFrom(context, sourceType)
		End Function

		Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
			If TypeOf value Is Aspose.Words.LoadFormat Then
				' Input already in the Aspose.Words enum skips detection and is mapped directly.
				Return ConvertFromWords(CType(CInt(value), Aspose.Words.LoadFormat))
			End If

			Dim mimeType = TryCast(value, String)
			If mimeType IsNot Nothing Then
				Dim url As Uri = Nothing
				' A string that names an existing file or parses as an absolute URI is handled as a
				' path; other strings are treated as MIME types.
				If IO.File.Exists(mimeType) OrElse Uri.TryCreate(mimeType, UriKind.Absolute, url) Then
					Return ConvertFromPath(mimeType)
				Else
					Return ConvertFromMimeType(mimeType)
				End If
			End If

			Dim stream = TryCast(value, IO.Stream)
			If stream IsNot Nothing Then
				Return ConvertFromStream(stream)
			End If

			Return MyBase.ConvertFrom(context, culture, value)
		End Function

		''' <summary>
		''' Detection reads the file by path; if that raises an IOException, the file is opened
		''' through ReadFile instead and detected from the resulting stream, which is disposed
		''' afterwards.
		''' </summary>
		Public Shared Function ConvertFromPath(path As String) As LoadFormat
			Try
				Dim fileFormatInfo = Aspose.Words.FileFormatUtil.DetectFileFormat(path)
				Return ConvertFromWords(fileFormatInfo.LoadFormat)
			Catch ex As IO.IOException
				Using stream = MELVANIA.IO.File.ReadFile(path)
					Return ConvertFromStream(stream)
				End Using
			End Try
		End Function

		''' <summary>
		''' ResetPosition is called before detection because the stream may already have been read,
		''' as in the fallback above or when it was passed in by a caller.
		''' </summary>
		Public Shared Function ConvertFromStream(stream As IO.Stream) As LoadFormat
			MELVANIA.IO.Stream.ResetPosition(stream)
			Dim fileFormatInfo = Aspose.Words.FileFormatUtil.DetectFileFormat(stream)
			Return ConvertFromWords(fileFormatInfo.LoadFormat)
		End Function

		Friend Shared Function ConvertFromWords(loadFormat As Aspose.Words.LoadFormat) As LoadFormat
			Select Case loadFormat
				Case Aspose.Words.LoadFormat.Doc
					Return DalteVik.Words.LoadFormat.Doc
				Case Aspose.Words.LoadFormat.Docx
					Return DalteVik.Words.LoadFormat.DocX
				Case Aspose.Words.LoadFormat.Html
					Return DalteVik.Words.LoadFormat.Html
				Case Aspose.Words.LoadFormat.Mhtml
					Return DalteVik.Words.LoadFormat.MHtml
				Case Aspose.Words.LoadFormat.Rtf
					Return DalteVik.Words.LoadFormat.Rtf
				Case Aspose.Words.LoadFormat.Text
					Return DalteVik.Words.LoadFormat.Text
				Case Else
					Return DalteVik.Words.LoadFormat.Auto
			End Select
		End Function

		Public Shared Function ConvertFromMimeType(mimeType As String) As LoadFormat
			Return ConvertFromFileType(Types.GetFileTypeByMimeType(mimeType))
		End Function

		''' <summary>
		''' Both MHtml and Mht file types load as MHtml.
		''' </summary>
		Public Shared Function ConvertFromFileType(fileType As FileType) As LoadFormat
			Select Case fileType
				Case FileType.Doc
					Return LoadFormat.Doc
				Case FileType.DocX
					Return LoadFormat.DocX
				Case FileType.Html
					Return LoadFormat.Html
				Case FileType.Rtf
					Return LoadFormat.Rtf
				Case FileType.MHtml, FileType.Mht
					Return LoadFormat.MHtml
				Case Else
					' Any other file type whose generic type is Text (for example, one registered
					' for plain text) loads as Text; all remaining types load as Auto.
					If Types.GetGenericType(fileType) = GenericType.Text Then
						Return LoadFormat.Text
					End If
					Return LoadFormat.Auto
			End Select
		End Function
	End Class
End Namespace
