' Binds PDF text extraction to one document provider, so callers supply only options while the
' Aspose.Pdf document comes from that provider.
Imports MELVANIA.Documents

Namespace Pdf.Handlers

	Public Class BoundTextExtractionHandler
			Inherits MELVANIA.Documents.Handlers.BoundTextExtractionHandlerBase(Of DocumentBase, Aspose.Pdf.Document)

		Public Sub New(ByVal documentProvider As DocumentBase)
            MyBase.New(documentProvider)
        End Sub

        Public Overrides Function ExtractText(ByVal textExtractionOptions As MELVANIA.Documents.Handlers.ITextExtractionOptions) As String
            ' The internal document is requested from the provider on every call instead of being
            ' stored by this handler.
            Return TextExtractionHandler.ExtractText(DocumentProvider.GetInternalDocument(), textExtractionOptions)
        End Function

    End Class

End Namespace
