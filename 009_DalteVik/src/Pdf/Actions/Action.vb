Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Actions
	Public Class Action
		Inherits ActionBase(Of Aspose.Pdf.Annotations.PdfAction)

		''' <see cref="IAction"/>
		Private _ActionType As ActionType

		''' <summary>
		''' Friend, so only this library wraps toolkit actions. The toolkit object goes to the base
		''' unchanged.
		''' </summary>
		Friend Sub New(action As Aspose.Pdf.Annotations.PdfAction)
			MyBase.New(action)
		End Sub

		''' <see cref="IAction"/>
		Public Overrides ReadOnly Property ActionType As ActionType
			Get
				Return _ActionType
			End Get
		End Property

	End Class

End Namespace
