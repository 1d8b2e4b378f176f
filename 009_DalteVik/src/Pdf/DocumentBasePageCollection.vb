' Exposes the page collection that SetDocument builds, both typed and through the IDocument
' interface. It stays Nothing until a document is set, and after deserialization, because the
' field is not serialized.
Imports MELVANIA.Documents.Pdf

Namespace Pdf
	Partial Public Class DocumentBase

#Region " Properties "

		<NonSerialized>
		Private _Pages As PageCollection

		Public ReadOnly Property Pages As PageCollection
			Get
				Return _Pages
			End Get
		End Property

		Protected Sub SetPages(pages As PageCollection)
			_Pages = pages
		End Sub

		Private ReadOnly Property IDocument_Pages As ICollection(Of MELVANIA.Documents.Pdf.IPage) _
		Implements MELVANIA.Documents.Pdf.IDocument.Pages
			Get
				Return Me.Pages
			End Get
		End Property

#End Region

	End Class
End Namespace
