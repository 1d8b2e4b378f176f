' Saves a presentation in the format it was loaded from, choosing Ppt or Pptx export options.
Imports MELVANIA.Documents.Saving

Namespace Slides.Saving

	Public Class OriginalSaveOptions
		Inherits SaveOptions

		Public Sub New(document As Document)
			MyBase.New(SaveFormat.Original)
			' Records the source format at construction; a missing document or internal
			' presentation gives Unknown, which later converts to PptxOptions.
			_Format = If(document?.GetInternalAsposeDocument()?.SourceFormat, Aspose.Slides.SourceFormat.Unknown)
		End Sub

		Friend ReadOnly Property Format As Aspose.Slides.SourceFormat

		Protected Overrides Function ConvertSaveOptions() As Object
			Select Case Me.Format
				Case Aspose.Slides.SourceFormat.Ppt
					Return New Aspose.Slides.Export.PptOptions()
				Case Else
					Return New Aspose.Slides.Export.PptxOptions()
			End Select
		End Function

	End Class

End Namespace
