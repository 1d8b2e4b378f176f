' Keeps the attachment collection that SetDocument builds and tears it down with the rest of the
' document state on Close.
Imports MELVANIA.Core

Namespace Pdf
	Partial Public Class DocumentBase

		<NonSerialized>
		Private _Attachments As AttachmentCollection

#Region " Public Methods "

		Public Overrides Sub Close() _
		Implements MELVANIA.Documents.Pdf.IDocument.Close
			If (Document IsNot Nothing) AndAlso (Not IsInternalDocument) Then
				Document.Dispose()
			End If
			' Passing Nothing also clears the PDF-specific metadata view kept in _PdfMetadata.
			SetMetadata(Nothing)
			Disposable.DisposeAndReset(_Attachments)
			MyBase.Close()
		End Sub

		Public ReadOnly Property Attachments As AttachmentCollection
			Get
				Return _Attachments
			End Get
		End Property

		Protected Overrides Sub SetAttachments(ByVal attachments As ICollection(Of MELVANIA.Documents.IAttachment))
			' Only a different instance disposes the current collection, so setting the same
			' collection again leaves it usable; a value that is not an AttachmentCollection fails
			' the cast.
			If Not Object.ReferenceEquals(_Attachments, attachments) Then Disposable.DisposeAndReset(_Attachments)
			_Attachments = CType(attachments, AttachmentCollection)
			MyBase.SetAttachments(attachments)
		End Sub

		Private ReadOnly Property IDocument_Attachments As ICollection(Of MELVANIA.Documents.IAttachment) _
		Implements MELVANIA.Documents.IDocument.Attachments
			Get
				Return Attachments
			End Get
		End Property

#End Region

	End Class
End Namespace
