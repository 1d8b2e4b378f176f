' Supplies the common base for Word save options and a dispatcher that turns generic MELVANIA save
' options into Word ones. The dispatcher picks a converter by the interface the input implements.
' The base class fixes the save format, defaults UpdateFields to True, limits formats to a fixed
' list and offers a PreSave hook.
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.Documents.Saving

Namespace Words.Saving
	Public Class SaveOptionsConverter

		''' <summary>
		''' Creates appropriate SaveOptions from BS.Documents.Saving.SaveOptions.
		''' </summary>
		''' <param name="saveOptions">BS.Documents.Saving.SaveOptions to convert</param>
		Public Shared Function ToWordSaveOptions(saveOptions As ISaveOptions) As SaveOptions
			' PDF is checked before HTML, so an object that implements both interfaces goes to the
			' PDF converter.
			If TypeOf saveOptions Is IPdfSaveOptions Then
				Return DalteVik.Saving.PdfSaveOptionsConverter.ToWordSaveOptions(DirectCast(saveOptions, IPdfSaveOptions))
			End If
			If TypeOf saveOptions Is IHtmlSaveOptions Then
				Return DalteVik.Saving.HtmlSaveOptionsConverter.ToWordSaveOptions(DirectCast(saveOptions, IHtmlSaveOptions))
			End If
			Return DalteVik.Saving.SaveOptionsConverter.ToWordSaveOptions(saveOptions)
		End Function

	End Class

	Public MustInherit Class SaveOptions
		Inherits DalteVik.SaveOptions

		''' <summary>
		''' It is declared MustOverride again, so every Word save option must supply its own Aspose
		''' options object.
		''' </summary>
		Protected MustOverride Overrides Function ConvertSaveOptions() As Object

		Protected Sub New(saveFormat As MELVANIA.Documents.Saving.SaveFormat)
			MyBase.New(saveFormat)
			UpdateFields = True
		End Sub

		Public Shared ReadOnly Property SupportedSaveFormats As MELVANIA.Documents.Saving.SaveFormat() = {MELVANIA.Documents.Saving.SaveFormat.Original, MELVANIA.Documents.Saving.SaveFormat.Pdf, MELVANIA.Documents.Saving.SaveFormat.Doc, MELVANIA.Documents.Saving.SaveFormat.Docx, MELVANIA.Documents.Saving.SaveFormat.Html, MELVANIA.Documents.Saving.SaveFormat.Mhtml, MELVANIA.Documents.Saving.SaveFormat.Text, MELVANIA.Documents.Saving.SaveFormat.Odt, MELVANIA.Documents.Saving.SaveFormat.Jpeg, MELVANIA.Documents.Saving.SaveFormat.Rtf}

		Public Property UpdateFields As Boolean

		Protected Overrides Sub VerifySaveFormat(saveFormat As MELVANIA.Documents.Saving.SaveFormat)
			' Rejects any format outside the ten listed in SupportedSaveFormats.
			MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)
		End Sub

		''' <summary>
		''' Empty by default; subclasses override it to adjust the document.
		''' </summary>
		Friend Overridable Sub PreSave(doc As Document)
		End Sub
	End Class

End Namespace
