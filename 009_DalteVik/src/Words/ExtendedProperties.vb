' Exposes the document's word count; the constructor calls UpdateWordCount so Words reads a
' freshly computed count.
Imports Aspose.Words
Imports Aspose.Words.Properties

Namespace Words
	Public Class ExtendedProperties
		Friend DocumentProperties As BuiltInDocumentProperties

		Friend Sub New(document As Aspose.Words.Document)
			DocumentProperties = document.BuiltInDocumentProperties
			document.UpdateWordCount()
		End Sub

		Public ReadOnly Property Words As Integer
			Get
				Return DocumentProperties?.Words
			End Get
		End Property
	End Class
End Namespace
