' Translates between the program's SaveFormat enum and the Aspose Words, Cells, Slides and Pdf
' save-format enums, plus the Words load-format enum. The TypeConverter overrides only dispatch on
' the source or target type to the shared mapping functions. Each mapping function throws
' NotSupportedException for any value it has no case for. ConvertFromMapping picks a default save
' format per generic file family, and ConvertFromMimeType maps MIME strings.
Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Converter to convert Aspose.SaveFormat.
''' </summary>
Public Class SaveFormatConverter
	Inherits TypeConverter

#Region " TypeConverter overrides "

	''' <summary>
	''' Returns True for the four Aspose enums that ConvertTo has a branch for, so both methods
	''' agree on which targets they handle.
	''' </summary>
	Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As System.Type) As Boolean
		Select Case destinationType
			Case GetType(Aspose.Words.SaveFormat)
				Return True
			Case GetType(Aspose.Cells.SaveFormat)
				Return True
			Case GetType(Aspose.Slides.Export.SaveFormat)
				Return True
			Case GetType(Aspose.Pdf.SaveFormat)
				Return True
			Case Else
				Return MyBase.CanConvertTo(context, destinationType)
		End Select
	End Function

	''' <summary>
	''' The value must be castable to the program's SaveFormat for any Aspose target. For example,
	''' ConvertTo(context, culture, SaveFormat.Text, GetType(Aspose.Cells.SaveFormat)) goes through
	''' ConvertToCells and returns Csv.
	''' </summary>
	Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo, value As Object, destinationType As Type) As Object
		Select Case destinationType
			Case GetType(Aspose.Words.SaveFormat)
				Return ConvertToWords(CType(value, MELVANIA.Documents.Saving.SaveFormat))
			Case GetType(Aspose.Cells.SaveFormat)
				Return ConvertToCells(CType(value, MELVANIA.Documents.Saving.SaveFormat))
			Case GetType(Aspose.Slides.Export.SaveFormat)
				Return ConvertToSlides(CType(value, MELVANIA.Documents.Saving.SaveFormat))
			Case GetType(Aspose.Pdf.SaveFormat)
				Return ConvertToPdf(CType(value, MELVANIA.Documents.Saving.SaveFormat))
			Case Else
				Return MyBase.ConvertTo(context, culture, value, destinationType)
		End Select
	End Function

	''' <summary>
	''' The inverse of TryConvertFromWords; any other format throws NotSupportedException.
	''' </summary>
	Friend Shared Function ConvertToWords(saveFormat As MELVANIA.Documents.Saving.SaveFormat) As Aspose.Words.SaveFormat
		' Nine formats map to their same-named Words values. The message names the requested
		' format, so Rtf gives "Words to Rtf is not supported".
		Select Case saveFormat
			Case MELVANIA.Documents.Saving.SaveFormat.Pdf
				Return Aspose.Words.SaveFormat.Pdf
			Case MELVANIA.Documents.Saving.SaveFormat.Doc
				Return Aspose.Words.SaveFormat.Doc
			Case MELVANIA.Documents.Saving.SaveFormat.Docx
				Return Aspose.Words.SaveFormat.Docx
			Case MELVANIA.Documents.Saving.SaveFormat.Odt
				Return Aspose.Words.SaveFormat.Odt
			Case MELVANIA.Documents.Saving.SaveFormat.Html
				Return Aspose.Words.SaveFormat.Html
			Case MELVANIA.Documents.Saving.SaveFormat.Mhtml
				Return Aspose.Words.SaveFormat.Mhtml
			Case MELVANIA.Documents.Saving.SaveFormat.Jpeg
				Return Aspose.Words.SaveFormat.Jpeg
			Case MELVANIA.Documents.Saving.SaveFormat.Png
				Return Aspose.Words.SaveFormat.Png
			Case MELVANIA.Documents.Saving.SaveFormat.Text
				Return Aspose.Words.SaveFormat.Text
			Case Else
				Throw New NotSupportedException($"Words to {saveFormat.ToString()} is not supported")
		End Select
	End Function

	''' <summary>
	''' Only three targets exist for workbooks. Text becomes Csv, so plain-text output from Cells is
	''' comma-separated. ConvertFromCells maps Csv back to Text, so these three round-trip.
	''' </summary>
	Friend Shared Function ConvertToCells(saveFormat As MELVANIA.Documents.Saving.SaveFormat) As Aspose.Cells.SaveFormat
		Select Case saveFormat
			Case MELVANIA.Documents.Saving.SaveFormat.Pdf
				Return Aspose.Cells.SaveFormat.Pdf
			Case MELVANIA.Documents.Saving.SaveFormat.Html
				Return Aspose.Cells.SaveFormat.Html
			Case MELVANIA.Documents.Saving.SaveFormat.Text
				Return Aspose.Cells.SaveFormat.Csv
			Case Else
				Throw New NotSupportedException($"Cells to {saveFormat.ToString()} is not supported")
		End Select
	End Function

	''' <summary>
	''' Presentations can only be saved as Pdf or Html through this mapping; Docx, for example,
	''' throws.
	''' </summary>
	Friend Shared Function ConvertToSlides(saveFormat As MELVANIA.Documents.Saving.SaveFormat) As Aspose.Slides.Export.SaveFormat
		Select Case saveFormat
			Case MELVANIA.Documents.Saving.SaveFormat.Pdf
				Return Aspose.Slides.Export.SaveFormat.Pdf
			Case MELVANIA.Documents.Saving.SaveFormat.Html
				Return Aspose.Slides.Export.SaveFormat.Html
			Case Else
				Throw New NotSupportedException($"Slides to {saveFormat.ToString()} is not supported")
		End Select
	End Function

	''' <summary>
	''' A Pdf document maps only to Pdf, so asking for Html or Png throws.
	''' </summary>
	Friend Shared Function ConvertToPdf(saveFormat As MELVANIA.Documents.Saving.SaveFormat) As Aspose.Pdf.SaveFormat
		Select Case saveFormat
			Case MELVANIA.Documents.Saving.SaveFormat.Pdf
				Return Aspose.Pdf.SaveFormat.Pdf
			Case Else
				Throw New NotSupportedException($"Pdf to {saveFormat.ToString()} is not supported")
		End Select
	End Function

	''' <summary>
	''' Accepts the Words, Cells and Slides save formats and the Words load format. Unlike
	''' CanConvertTo, Aspose.Pdf.SaveFormat is not listed here, so it is left to the base class.
	''' </summary>
	Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As System.Type) As Boolean
		Select Case sourceType
			Case GetType(Aspose.Words.SaveFormat)
				Return True
			Case GetType(Aspose.Cells.SaveFormat)
				Return True
			Case GetType(Aspose.Slides.Export.SaveFormat)
				Return True
			Case GetType(Aspose.Words.LoadFormat)
				Return True
			Case Else
				Return MyBase.CanConvertFrom(context, sourceType)
		End Select
	End Function

	Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object

		' Dispatches on the runtime type of value, so a Nothing value throws
		' NullReferenceException here before the base class is reached.
		Select Case value.GetType()
			Case GetType(Aspose.Words.SaveFormat)
				Return ConvertFromWords(CType(value, Aspose.Words.SaveFormat))
			Case GetType(Aspose.Cells.SaveFormat)
				Return ConvertFromCells(CType(value, Aspose.Cells.SaveFormat))
			Case GetType(Aspose.Slides.Export.SaveFormat)
				Return ConvertFromSlides(CType(value, Aspose.Slides.Export.SaveFormat))
			Case GetType(Aspose.Words.LoadFormat)
				Return ConvertFromWordsLoadFormat(CType(value, Aspose.Words.LoadFormat))
			Case Else
				Return MyBase.ConvertFrom(context, culture, value)
		End Select
	End Function

	''' <summary>
	''' Chooses a default output format per generic family: Words gives Docx and Imaging gives Png.
	''' Families with no case here, such as Cells, Slides or Mails, throw.
	''' </summary>
	Public Shared Function ConvertFromMapping(value As MELVANIA.Documents.Mapping.FileTypes.GenericType) As MELVANIA.Documents.Saving.SaveFormat
		Select Case value
			Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Pdf
				Return MELVANIA.Documents.Saving.SaveFormat.Pdf
			Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Words
				Return MELVANIA.Documents.Saving.SaveFormat.Docx
			Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Text
				Return MELVANIA.Documents.Saving.SaveFormat.Text
			Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Html
				Return MELVANIA.Documents.Saving.SaveFormat.Html
			Case MELVANIA.Documents.Mapping.FileTypes.GenericType.Imaging
				Return MELVANIA.Documents.Saving.SaveFormat.Png
			Case Else
				Throw New NotSupportedException($"Converting from '{value.ToString()}' is not supported yet")
		End Select
	End Function

	''' <summary>
	''' Converts an Aspose.Words.SaveFormat to BS.Documents.SaveFormat.
	''' </summary>
	''' <param name="saveFormat">The SaveFormat to convert.</param>
	''' <returns>Returns a SaveFormat.</returns>
	''' <remarks>
	''' Throws a NotSupportedException if conversion is not possible.
	''' </remarks>
	Friend Shared Function ConvertFromWords(saveFormat As Aspose.Words.SaveFormat) As MELVANIA.Documents.Saving.SaveFormat
		' Starts at the enum default and is only returned if TryConvertFromWords reports success.
		Dim result As MELVANIA.Documents.Saving.SaveFormat

		If TryConvertFromWords(saveFormat, result) Then
			Return result
		Else
			Throw New NotSupportedException($"Converting from '{saveFormat.ToString()}' is not supported yet.")
		End If
	End Function

	''' <summary>
	''' Tries to convert Aspose.Words.SaveFormat to BS.Documents.SaveFormat.
	''' </summary>
	''' <param name="asposeSaveFormat">The Aspose.Words.SaveFormat to convert.</param>
	''' <param name="saveFormat">The converted SaveFormat.</param>
	''' <returns>True is returned if the conversion was successful, False otherwise.</returns>
	Friend Shared Function TryConvertFromWords(asposeSaveFormat As Aspose.Words.SaveFormat, ByRef saveFormat As MELVANIA.Documents.Saving.SaveFormat) As Boolean
		' Each of the nine cases sets the same-named program value. On False the ByRef saveFormat
		' is left as the caller passed it, so callers must check the result before using it.
		Select Case asposeSaveFormat
			Case Aspose.Words.SaveFormat.Pdf
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Pdf
				Return True
			Case Aspose.Words.SaveFormat.Doc
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Doc
				Return True
			Case Aspose.Words.SaveFormat.Docx
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Docx
				Return True
			Case Aspose.Words.SaveFormat.Odt
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Odt
				Return True
			Case Aspose.Words.SaveFormat.Html
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Html
				Return True
			Case Aspose.Words.SaveFormat.Mhtml
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Mhtml
				Return True
			Case Aspose.Words.SaveFormat.Jpeg
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Jpeg
				Return True
			Case Aspose.Words.SaveFormat.Png
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Png
				Return True
			Case Aspose.Words.SaveFormat.Text
				saveFormat = MELVANIA.Documents.Saving.SaveFormat.Text
				Return True
			Case Else
				Return False
		End Select
	End Function

	''' <summary>
	''' Converts an Aspose.Cells.SaveFormat to BS.Documents.SaveFormat.
	''' </summary>
	''' <param name="value">The SaveFormat to convert.</param>
	''' <returns>Returns a SaveFormat.</returns>
	''' <remarks>
	''' Throws a NotSupportedException if conversion is not possible.
	''' </remarks>
	Friend Shared Function ConvertFromCells(value As Aspose.Cells.SaveFormat) As MELVANIA.Documents.Saving.SaveFormat
		' Mirrors ConvertToCells: Csv maps back to Text, and Html and Pdf map by name.
		Select Case value
			Case Aspose.Cells.SaveFormat.Html
				Return MELVANIA.Documents.Saving.SaveFormat.Html
			Case Aspose.Cells.SaveFormat.Csv
				Return MELVANIA.Documents.Saving.SaveFormat.Text
			Case Aspose.Cells.SaveFormat.Pdf
				Return MELVANIA.Documents.Saving.SaveFormat.Pdf
			Case Else
				Throw New NotSupportedException($"Converting from {value.ToString()} is not supported")
		End Select
	End Function

	''' <summary>
	''' Converts an Aspose.Slides.SaveFormat to BS.Documents.SaveFormat.
	''' </summary>
	''' <param name="value">The SaveFormat to convert.</param>
	''' <returns>Returns a SaveFormat.</returns>
	''' <remarks>
	''' Throws a NotSupportedException if conversion is not possible.
	''' </remarks>
	Friend Shared Function ConvertFromSlides(value As Aspose.Slides.Export.SaveFormat) As MELVANIA.Documents.Saving.SaveFormat
		' Mirrors ConvertToSlides; any other Slides export format throws.
		Select Case value
			Case Aspose.Slides.Export.SaveFormat.Pdf
				Return MELVANIA.Documents.Saving.SaveFormat.Pdf
			Case Aspose.Slides.Export.SaveFormat.Html
				Return MELVANIA.Documents.Saving.SaveFormat.Html
			Case Else
				Throw New NotSupportedException($"Converting from {value.ToString()} is not supported")
		End Select
	End Function


	''' <summary>
	''' Collapses the many Words input formats onto the nearest save format. Doc, Dot, DocPreWord60,
	''' Rtf and WordML give Doc. The Docx family, including templates, macro-enabled files and flat
	''' OPC, gives Docx. An Rtf input therefore yields Doc, not Rtf. Any other format, such as Odt,
	''' throws.
	''' </summary>
	Friend Shared Function ConvertFromWordsLoadFormat(value As Aspose.Words.LoadFormat) As MELVANIA.Documents.Saving.SaveFormat
		Select Case value
			Case Aspose.Words.LoadFormat.Doc, Aspose.Words.LoadFormat.Dot, Aspose.Words.LoadFormat.DocPreWord60, Aspose.Words.LoadFormat.Rtf, Aspose.Words.LoadFormat.WordML
				Return MELVANIA.Documents.Saving.SaveFormat.Doc
			Case Aspose.Words.LoadFormat.Docx, Aspose.Words.LoadFormat.Dotx, Aspose.Words.LoadFormat.Dotm, Aspose.Words.LoadFormat.FlatOpc, Aspose.Words.LoadFormat.FlatOpcMacroEnabled, Aspose.Words.LoadFormat.FlatOpcTemplate, Aspose.Words.LoadFormat.FlatOpcTemplateMacroEnabled
				Return MELVANIA.Documents.Saving.SaveFormat.Docx
			Case Aspose.Words.LoadFormat.Mhtml
				Return MELVANIA.Documents.Saving.SaveFormat.Mhtml
			Case Aspose.Words.LoadFormat.Html
				Return MELVANIA.Documents.Saving.SaveFormat.Html
			Case Aspose.Words.LoadFormat.Text
				Return MELVANIA.Documents.Saving.SaveFormat.Text
			Case Else
				Throw New NotSupportedException($"Converting from {value.ToString()} is not supported")
		End Select
	End Function

#End Region


	''' <summary>
	''' Cases are tested top to bottom and the first exact, case-insensitive match wins, so
	''' "Application/PDF" gives Pdf. A Nothing mimeType throws NullReferenceException at the first
	''' Equals call.
	''' </summary>
	<Obsolete("20.01.2020 jdo: Use BS.Documents.Saving.SaveFormatConverter.ConvertFromMimeType(String) (from BS.Documents.dll) instead!")>
	Public Shared Function ConvertFromMimeType(mimeType As String) As MELVANIA.Documents.Saving.SaveFormat

		Select Case True
			Case mimeType.Equals("application/pdf", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Pdf
			Case mimeType.Equals("text/html", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Html
			' The legacy Word MIME type is mapped to Docx rather than Doc.
			Case mimeType.Equals("application/msword", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Docx
			Case mimeType.Equals("application/vnd.oasis.opendocument.text", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Odt
			Case mimeType.Equals("text/plain", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Text
			Case mimeType.Equals("image/jpeg", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Jpeg
			Case mimeType.Equals("image/png", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Png
			Case mimeType.Equals("text/rtf", StringComparison.OrdinalIgnoreCase)
				Return MELVANIA.Documents.Saving.SaveFormat.Rtf
			Case Else
				Throw New NotSupportedException($"The mimetype '{mimeType}' is not supported!")
		End Select
	End Function

End Class
