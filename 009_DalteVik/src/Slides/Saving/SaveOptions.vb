' Base for presentation save options. It accepts only the Original, Pdf, Html and Mhtml formats.
' Its conversion asks SaveOptionsFactory for the class that matches the format and returns that
' class's converted options.
Imports MELVANIA.Documents.Saving


Namespace Slides.Saving

	Public Class SaveOptions
		Inherits DalteVik.SaveOptions

		Public Shared ReadOnly Property SupportedSaveFormats As SaveFormat() = {SaveFormat.Original, SaveFormat.Pdf, SaveFormat.Html, SaveFormat.Mhtml}

		Friend Sub New(saveFormat As SaveFormat)
			MyBase.New(saveFormat)
		End Sub

		Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
			MELVANIA.Documents.Saving.SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)
		End Sub

		Protected Overrides Function ConvertSaveOptions() As Object
			Return SaveOptionsFactory.Create(Me.SaveFormat).ConvertSaveOptions()
		End Function

	End Class

End Namespace
