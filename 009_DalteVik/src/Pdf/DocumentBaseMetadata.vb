' Applies caller metadata onto the document's own metadata and keeps a PDF-typed view of whatever
' metadata SetMetadata receives.
#Region " Imports "

Imports MELVANIA.Documents.Pdf

#End Region

Namespace Pdf
	Partial Public Class DocumentBase

		<NonSerialized>
		Private _PdfMetadata As MELVANIA.Documents.Pdf.IDocumentMetadata

		Protected Overrides Sub SetMetadata(ByVal metadata As MELVANIA.Documents.IDocumentMetadata)
			MyBase.SetMetadata(metadata)
			' TryCast yields Nothing for metadata that does not implement the PDF interface, so
			' DocumentMetadata can return Nothing even when base metadata exists.
			_PdfMetadata = TryCast(metadata, MELVANIA.Documents.Pdf.IDocumentMetadata)
		End Sub

		Public Function ApplyMetadata(ByVal metadata As MELVANIA.Documents.IDocumentMetadata) As Boolean
			' Only Title, Author and Date values that are not Nothing are copied, and the result
			' is True if any was copied. For example, a source with only Title set changes Title,
			' leaves Author and Date alone and returns True.
			If metadata Is Nothing Then
				Return False
			Else
				Dim result As Boolean
				If metadata.Title IsNot Nothing Then
					Me.Metadata.Title = metadata.Title
					result = True
				End If
				If metadata.Author IsNot Nothing Then
					Me.Metadata.Author = metadata.Author
					result = True
				End If
				If metadata.Date IsNot Nothing Then
					Me.Metadata.Date = metadata.Date
					result = True
				End If
				Return result
			End If
		End Function

		Public Function ApplyMetadata(metadata As DocumentProperties) As Boolean _
		Implements IMetadataProvider(Of DocumentProperties).ApplyMetadata
			' A Nothing property set makes this test Nothing and an empty one makes it False; both
			' take the Else branch and return False.
			If metadata?.Count > 0 Then
				Dim result As Boolean
				If metadata.ContainsTitle Then
					Me.Metadata.Title = metadata.Title
					result = True
				End If
				If metadata.ContainsAuthor Then
					Me.Metadata.Author = metadata.Author
					If Not result Then
						result = True
					End If
				End If
				If metadata.ContainsDate Then
					Me.Metadata.Date = metadata.Date
					If Not result Then
						result = True
					End If
				End If

				' Names are compared ignoring case, so a property named 'TITLE' or 'date' is never
				' added as an extra property; every other property is added through Metadata.Add.
				Dim add = From item In metadata Where Not String.Equals(item.Name, "Title", StringComparison.OrdinalIgnoreCase) AndAlso
																Not String.Equals(item.Name, "Author", StringComparison.OrdinalIgnoreCase) AndAlso
																Not String.Equals(item.Name, "Date", StringComparison.OrdinalIgnoreCase)
				If Not result Then
					result = (add?.Count).GetValueOrDefault <> 0
				End If
				If add IsNot Nothing Then
					For Each item As DocumentProperty In add
						Me.Metadata.Add(item.Name, item.Value)
					Next
				End If
				Return result
			Else
				Return False
			End If
		End Function

	End Class
End Namespace
