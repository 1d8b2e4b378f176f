' Translates presentation load formats for Aspose.Slides. The project's LoadFormat enum and
' FileType values map to Aspose.Slides.LoadFormat, and file and MIME types map to LoadFormat.
' LoadFormat also maps back to a MIME type. As a TypeConverter, it lets ConvertTo produce the
' Aspose enum from a boxed value. In the enum-mapping methods, any value without a case falls
' through to Auto rather than failing.
Imports System.ComponentModel

Imports MELVANIA.Documents.Mapping.FileTypes



Namespace Slides

	Public Class LoadFormatConverter
		Inherits TypeConverter

		''' <summary>
		''' Claims only the Aspose.Slides.LoadFormat type; every other destination is left to the
		''' base TypeConverter.
		''' </summary>
		Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
			If ReferenceEquals(destinationType, GetType(Aspose.Slides.LoadFormat)) Then
				Return True
			Else
				Return MyBase.CanConvertTo(context, destinationType)
			End If
		End Function

		Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object, destinationType As Type) As Object
			If ReferenceEquals(destinationType, GetType(Aspose.Slides.LoadFormat)) Then
				' The value first goes through CInt, so a boxed LoadFormat or any
				' integer-convertible value works; a non-numeric value fails in that conversion.
				Return ConvertToSlides(CType(CInt(value), LoadFormat))
			Else
				Return MyBase.ConvertTo(context, culture, value, destinationType)
			End If
		End Function

		Friend Shared Function ConvertToSlides(value As LoadFormat) As Aspose.Slides.LoadFormat
			Select Case value
				Case LoadFormat.Ppt : Return Aspose.Slides.LoadFormat.Ppt
				Case LoadFormat.Pps : Return Aspose.Slides.LoadFormat.Pps
				Case LoadFormat.Pptx : Return Aspose.Slides.LoadFormat.Pptx
				Case LoadFormat.Ppsx : Return Aspose.Slides.LoadFormat.Ppsx
				Case LoadFormat.Odp : Return Aspose.Slides.LoadFormat.Odp
				Case Else : Return Aspose.Slides.LoadFormat.Auto
			End Select
		End Function

		Friend Shared Function ConvertToSlides(value As FileType) As Aspose.Slides.LoadFormat
			Select Case value
				' Template types fold into their presentation format: Pot loads as Ppt and Potx as
				' Pptx.
				Case FileType.Ppt, FileType.Pot : Return Aspose.Slides.LoadFormat.Ppt
				Case FileType.Pps : Return Aspose.Slides.LoadFormat.Pps
				Case FileType.Pptx, FileType.Potx : Return Aspose.Slides.LoadFormat.Pptx
				Case FileType.Ppsx : Return Aspose.Slides.LoadFormat.Ppsx
				Case FileType.Odp : Return Aspose.Slides.LoadFormat.Odp
				Case Else : Return Aspose.Slides.LoadFormat.Auto
			End Select
		End Function

		Public Shared Function ConvertFromFileType(fileType As FileType) As LoadFormat
			Select Case fileType
				Case FileType.Ppt, FileType.Pot : Return LoadFormat.Ppt
				Case FileType.Pps : Return LoadFormat.Pps
				Case FileType.Ppsx : Return LoadFormat.Ppsx
				Case FileType.Pptx, FileType.Potx : Return LoadFormat.Pptx
				Case FileType.Odp, FileType.Otp : Return LoadFormat.Odp
				Case Else : Return LoadFormat.Auto
			End Select
		End Function

		Public Shared Function ConvertFromMimeType(mimeType As String) As LoadFormat
			Return ConvertFromFileType(MELVANIA.Documents.Mapping.FileTypes.Types.GetFileTypeByMimeType(mimeType))
		End Function

		Public Shared Function ConvertToMimeType(loadFormat As LoadFormat) As String
			Select Case loadFormat
				Case LoadFormat.Auto : Return "application/octet-stream"
				Case LoadFormat.Ppt : Return "application/vnd.ms-powerpoint" ' Power Point Presention (97-03)
				Case LoadFormat.Pptx : Return "application/vnd.openxmlformats-officedocument.presentationml.presentation"
				Case LoadFormat.Odp : Return "application/vnd.oasis.opendocument.presentation"
				' Remaining formats are looked up by an extension built from the enum name, e.g.
				' Ppsx becomes ".Ppsx".
				Case Else : Return MELVANIA.Documents.Mapping.FileTypes.Types.GetMimeTypeByExtension("." & loadFormat.ToString)
			End Select
		End Function

	End Class

End Namespace
