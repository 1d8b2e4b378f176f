Namespace Pdf
	Partial Public Class DocumentBase

		''' <summary>
		''' True when the toolkit document was made elsewhere and only wrapped here: Close then
		''' leaves it to its owner.
		''' </summary>
		Friend Property IsInternalDocument As Boolean

		''' <summary>
		''' Marks a wrapper whose toolkit document was made just for it, so that Close disposes that
		''' document.
		''' </summary>
		Friend Shared Function Owning(Of TDocument As DocumentBase)(wrapper As TDocument) As TDocument
			wrapper.IsInternalDocument = False
			Return wrapper
		End Function

	End Class
End Namespace

Namespace Pdf
	Partial Public Class DocumentBase

		''' <summary>The document-level scripts of the toolkit document.</summary>
		Friend ReadOnly Property JavaScript As Aspose.Pdf.JavaScriptCollection
			Get
				Return Document?.JavaScript
			End Get
		End Property

	End Class
End Namespace

Namespace Pdf
	Partial Public Class DocumentBase

		''' <summary>The XMP metadata of the PDF (the same dictionary as DocumentMetadata).</summary>
		Public ReadOnly Property PdfMetadata As MELVANIA.Documents.Pdf.IDocumentMetadata
			Get
				Return _PdfMetadata
			End Get
		End Property

	End Class
End Namespace
