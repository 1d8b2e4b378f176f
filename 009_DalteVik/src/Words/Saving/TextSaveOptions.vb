' Plain-text save options; conversion yields a default Aspose TxtSaveOptions with nothing copied.
Namespace Words.Saving
	Public Class TextSaveOptions
		Inherits SaveOptions

		Public Sub New()
			MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Text)
		End Sub

		Protected Overrides Function ConvertSaveOptions() As [Object]
			Return New Aspose.Words.Saving.TxtSaveOptions()
		End Function
	End Class
End Namespace
