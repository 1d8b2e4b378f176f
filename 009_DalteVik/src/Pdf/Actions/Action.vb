Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Actions
	Public Class Action
		Inherits ActionBase(Of Aspose.Pdf.Annotations.PdfAction)
		Implements IAsposePdfAction

		''' <see cref="IAction"/>
		Private _ActionType As ActionType

		''' <summary>
		''' Friend, so only this library wraps toolkit actions. The toolkit object goes to the base
		''' unchanged.
		''' </summary>
		Friend Sub New(action As Aspose.Pdf.Annotations.PdfAction)
			MyBase.New(action)
		End Sub

		''' <summary>The wrapped toolkit action, which annotations, widgets and outlines write into the PDF.</summary>
		Private ReadOnly Property AsposeAction As Aspose.Pdf.Annotations.PdfAction Implements IAsposePdfAction.Action
			Get
				Return Action
			End Get
		End Property

		''' <see cref="IAction"/>
		Public Overrides ReadOnly Property ActionType As ActionType
			Get
				Return _ActionType
			End Get
		End Property

	End Class

End Namespace
