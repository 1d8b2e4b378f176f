' HTML save options for presentations. The constructors set the format and then apply the shared
' HTML defaults. The format check reuses the generic HtmlSaveOptions list, and conversion returns
' a new Aspose.Slides HtmlOptions object.
Imports MELVANIA.Documents.Saving

Namespace Slides.Saving

	Public Class HtmlSaveOptions
		Inherits SaveOptions
		Implements IHtmlSaveOptions

#Region " Ctor "

		Public Sub New()
			Me.New(SaveFormat.Html)
		End Sub

		Public Sub New(saveFormat As SaveFormat)
			MyBase.New(saveFormat)
			MELVANIA.Documents.Saving.HtmlSaveOptions.SetDefaultValues(Me)
		End Sub

#End Region

		Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)
			DalteVik.Saving.HtmlSaveOptions.Verify(saveFormat)
		End Sub

		Protected Overrides Function ConvertSaveOptions() As Object
			Return New Aspose.Slides.Export.HtmlOptions()
		End Function

#Region " IHtmlSaveOptions "

		Public Property ExportImagesAsBase64 As Boolean Implements IHtmlSaveOptions.ExportImagesAsBase64
		Public Property ImageFolder As String Implements IHtmlSaveOptions.ImageFolder

#End Region

	End Class

End Namespace
