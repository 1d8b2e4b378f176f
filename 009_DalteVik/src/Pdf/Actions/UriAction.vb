' Wraps a toolkit URI action and exposes its target URI as Destination, reading and writing the
' toolkit object directly. The Friend constructor wraps an action read from a document, while the
' public one builds a new toolkit action from a URI string.
Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf.Actions
	Public Class UriAction
		Inherits ActionBase(Of Aspose.Pdf.Annotations.GoToURIAction)
		Implements IUriAction, IAsposePdfAction

		Friend Sub New(action As Aspose.Pdf.Annotations.GoToURIAction)
			MyBase.New(action)
		End Sub

		Public Sub New(destination As String)
			MyBase.New(New Aspose.Pdf.Annotations.GoToURIAction(destination))
		End Sub

		''' <summary>The wrapped toolkit action, which annotations, widgets and outlines write into the PDF.</summary>
		Private ReadOnly Property AsposeAction As Aspose.Pdf.Annotations.PdfAction Implements IAsposePdfAction.Action
			Get
				Return Action
			End Get
		End Property

		''' <see cref="IUriAction"/>
		Public Overrides ReadOnly Property ActionType As ActionType
			Get
				Return ActionType.Uri
			End Get
		End Property

		''' <see cref="IUriAction"/>
		Public Property Destination As String Implements IUriAction.Destination
			Get
				Return Action.URI
			End Get
			Set(value As String)
				' The toolkit URI is changed in place, with no SetProperty call, so the change
				' shows at once in the wrapped action.
				Action.URI = value
			End Set
		End Property

	End Class

End Namespace
