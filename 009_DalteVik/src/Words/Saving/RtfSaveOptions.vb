' RTF save options; conversion yields a default Aspose RtfSaveOptions with no settings copied.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Saving.Extensions

Namespace Words.Saving
	Public Class RtfSaveOptions
		Inherits SaveOptions

		Public Sub New()
			MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Rtf)
		End Sub

		Protected Overrides Function ConvertSaveOptions() As [Object]
			Return New Aspose.Words.Saving.RtfSaveOptions()
		End Function
	End Class
End Namespace
