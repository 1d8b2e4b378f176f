' Turns any save options into their Slides form. Generic PDF and HTML options go through their
' dedicated converters, and every other type is passed to the general SaveOptionsConverter.
Imports MELVANIA.Documents.Saving


Namespace Slides.Saving

	Public Class SaveOptionsConverter

		Public Shared Function ToSlidesSaveOptions(saveOptions As ISaveOptions) As ISaveOptions
			If TypeOf saveOptions Is DalteVik.Saving.PdfSaveOptions Then
				Return DalteVik.Saving.PdfSaveOptionsConverter.ToSlidesSaveOptions(DirectCast(saveOptions, DalteVik.Saving.PdfSaveOptions))
			ElseIf TypeOf saveOptions Is DalteVik.Saving.HtmlSaveOptions Then
				Return DalteVik.Saving.HtmlSaveOptionsConverter.ToSlidesSaveOptions(DirectCast(saveOptions, DalteVik.Saving.HtmlSaveOptions))
			Else
				Return DalteVik.Saving.SaveOptionsConverter.ToSlidesSaveOptions(saveOptions)
			End If
		End Function

	End Class

End Namespace
