' Formats a mail body can take: plain text, HTML or RTF.
Namespace Mails
	Public Enum BodyContentType
		PlainText
		Html
		Rtf
	End Enum

End Namespace
