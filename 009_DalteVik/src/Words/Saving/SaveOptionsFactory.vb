Imports System.IO
Imports MELVANIA.Documents.Saving
Imports DalteVik.Exceptions
Imports MELVANIA.Documents.Mapping.FileTypes

Namespace Words.Saving
	''' <summary>
	''' Maps a save format, Aspose format, load format, file path or MIME type to save options.
	''' </summary>
	Public Class SaveOptionsFactory

		''' <summary>
		''' Creates new save options according with given format
		''' </summary>
		''' <param name="saveFormat">Your new save options generic type SaveFormat</param>
		''' <returns>Returns save options according with given format</returns>
		''' <exception cref="BS.Documents.Saving.SaveFormatNotSupportedException">Thrown when no options were found</exception>
		Public Shared Function Create(saveFormat As MELVANIA.Documents.Saving.SaveFormat) As MELVANIA.Documents.Saving.ISaveOptions
			Dim createdOptions As ISaveOptions = Nothing
			' Unsupported formats throw instead of returning Nothing.
			If Not TryCreate(saveFormat, createdOptions) Then
				' The exception carries SupportedSaveFormats so the caller can see the allowed
				' values.
				Throw New MELVANIA.Documents.Saving.SaveFormatNotSupportedException(saveFormat, SaveOptions.SupportedSaveFormats)
			End If
			Return createdOptions
		End Function

		''' <summary>
		''' Returns False for unsupported formats and leaves saveOptions unchanged.
		''' </summary>
		Public Overloads Shared Function TryCreate(saveFormat As MELVANIA.Documents.Saving.SaveFormat, ByRef saveOptions As MELVANIA.Documents.Saving.ISaveOptions) As Boolean
			Select Case saveFormat
				Case MELVANIA.Documents.Saving.SaveFormat.Pdf
					saveOptions = New DalteVik.Words.Saving.PdfSaveOptions()
				Case MELVANIA.Documents.Saving.SaveFormat.Doc
					' Doc and Odt have no dedicated class. The generic wrapper creates the Aspose
					' options type by reflection.
					saveOptions = New SaveOptionsGeneric(Of Aspose.Words.Saving.DocSaveOptions)(MELVANIA.Documents.Saving.SaveFormat.Doc)
				Case MELVANIA.Documents.Saving.SaveFormat.Docx
					saveOptions = New DalteVik.Words.Saving.OoxmlSaveOptions()
				Case MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.MHtml
					' Html and MHtml share one class; the requested format is passed through.
					saveOptions = New DalteVik.Words.Saving.HtmlSaveOptions(saveFormat)
				Case MELVANIA.Documents.Saving.SaveFormat.Text
					saveOptions = New DalteVik.Words.Saving.TextSaveOptions()
				Case MELVANIA.Documents.Saving.SaveFormat.Odt
					saveOptions = New SaveOptionsGeneric(Of Aspose.Words.Saving.OdtSaveOptions)(MELVANIA.Documents.Saving.SaveFormat.Odt)
				Case MELVANIA.Documents.Saving.SaveFormat.Jpeg
					' Image and Jpeg share one class in the same way.
					saveOptions = New DalteVik.Words.Saving.ImageSaveOptions(saveFormat)
				Case MELVANIA.Documents.Saving.SaveFormat.Rtf
					saveOptions = New DalteVik.Words.Saving.RtfSaveOptions
				Case MELVANIA.Documents.Saving.SaveFormat.Original
					' Original options are taken from BS.Documents.Saving.SaveOptions, not
					' constructed here.
					saveOptions = MELVANIA.Documents.Saving.SaveOptions.Original
				Case Else
					Return False
			End Select
			Return True
		End Function

		''' <summary>
		''' Creates new save options according with format of given Aspose.Words.SaveFormat instance
		''' </summary>
		''' <param name="asposeSaveFormat">Aspose save format to instance save format from</param>
		''' <returns>Returns instance of ISaveFormat or Original save format when SaveFormat is not supported</returns>
		Friend Shared Function Create(asposeSaveFormat As Aspose.Words.SaveFormat) As MELVANIA.Documents.Saving.ISaveOptions
			Dim convertedFormat As MELVANIA.Documents.Saving.SaveFormat
			' Only formats that cannot be converted fall back to OriginalSaveOptions. A converted
			' format that TryCreate rejects still throws.
			If SaveFormatConverter.TryConvertFromWords(asposeSaveFormat, convertedFormat) Then
				Return Create(convertedFormat)
			End If
			Return New OriginalSaveOptions(asposeSaveFormat)
		End Function

		''' <summary>
		''' Creates new save options according with format of given Aspose.Words.LoadFormat instance
		''' </summary>
		''' <param name="loadFormat">Aspose.Words.LoadFormat to instance save format from</param>
		''' <returns>Returns instance of ISaveFormat or Original save format when SaveFormat is not supported</returns>
		Friend Shared Function CreateByLoadFormat(loadFormat As Aspose.Words.LoadFormat) As MELVANIA.Documents.Saving.ISaveOptions
			' Goes through the Aspose SaveFormat overload, so unconvertible formats fall back to
			' original options.
			Return Create(Aspose.Words.FileFormatUtil.LoadFormatToSaveFormat(loadFormat))
		End Function

		Friend Shared Function CreateByPath(path As String) As MELVANIA.Documents.Saving.ISaveOptions
			' Starts at the enum's zero value. If content detection is skipped or finds nothing,
			' the MIME check below runs when this equals Unknown.
			Dim detectedFormat = CType(Nothing, Aspose.Words.SaveFormat)
			Try
				' A missing file skips content detection, and the file name is still used below.
				If File.Exists(path) Then
					Dim loadFormat As Aspose.Words.LoadFormat = Aspose.Words.FileFormatUtil.DetectFileFormat(path).LoadFormat
					' An Unknown load format leaves detectedFormat unchanged.
					If (loadFormat <> Aspose.Words.LoadFormat.Unknown) Then detectedFormat = Aspose.Words.FileFormatUtil.LoadFormatToSaveFormat(loadFormat)
				End If
			Catch e As FileNotFoundException
			Catch e As SystemException
				' System and application exceptions are rethrown unchanged; anything else is
				' wrapped in AsposeException.
				Throw
			Catch e As ApplicationException
				Throw
			Catch e As Exception
				Throw New AsposeException(e)
			End Try

			' Fallback that maps the MIME type looked up from the file name.
			If (detectedFormat = Aspose.Words.SaveFormat.Unknown) Then detectedFormat = Aspose.Words.FileFormatUtil.ContentTypeToSaveFormat(Types.GetMimeTypeByFileName(path, False))
			Return Create(detectedFormat)
		End Function

		Public Overloads Shared Function CreateByMimeType(mimeType As String) As MELVANIA.Documents.Saving.ISaveOptions
			' A MIME type that maps to an unsupported format throws from Create.
			Return Create(MELVANIA.Documents.Saving.SaveFormatConverter.ConvertFromMimeType(mimeType))
		End Function
	End Class

	Public Class SaveOptionsGeneric(Of T As Aspose.Words.Saving.SaveOptions)
		Inherits SaveOptions
		Public Sub New(sf As MELVANIA.Documents.Saving.SaveFormat)
			MyBase.New(sf)
		End Sub

		Protected Overrides Function ConvertSaveOptions() As [Object]
			Return Activator.CreateInstance(GetType(T), SaveFormatConverter.ConvertToWords(MyBase.SaveFormat))
		End Function
	End Class

End Namespace
