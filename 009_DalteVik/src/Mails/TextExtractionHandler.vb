Imports MELVANIA.Documents.Handlers

Namespace Mails
	''' <summary>
	''' The text of a mail: its subject, then its plain-text body. A mail has no pages, so the range
	''' is not used.
	''' </summary>
	Public Class TextExtractionHandler
		Inherits TextExtractionHandlerBase(Of Aspose.Email.MailMessage)

		Public Sub New(document As MELVANIA.Documents.IInternalDocumentProvider(Of Aspose.Email.MailMessage))
			MyBase.New(document)
		End Sub

		Public Overrides Function ExtractText(textExtractionOptions As ITextExtractionOptions) As String
			Dim mail = DocumentProvider.GetDocument
			Return String.Join(Environment.NewLine, mail.Subject, mail.TextBody)
		End Function
	End Class
End Namespace
