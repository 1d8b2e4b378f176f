' Exposes the document's JavaScript action collection, both typed and through the IDocument
' interface. The field is not serialized, so a deserialized instance returns Nothing.
Imports MELVANIA.Documents.Pdf.Actions

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Properties "

		<NonSerialized>
		Private _JavaScripts As DalteVik.Pdf.Actions.DocumentJavaScriptActionCollection

		Public ReadOnly Property JavaScripts As DalteVik.Pdf.Actions.DocumentJavaScriptActionCollection
			Get
				Return _JavaScripts
			End Get
		End Property

		Private ReadOnly Property IDocument_JavaScripts As ICollection(Of IDocumentJavaScriptAction) _
		Implements MELVANIA.Documents.Pdf.IDocument.JavaScripts
			Get
				Return JavaScripts
			End Get
		End Property

#End Region

	End Class
End Namespace
