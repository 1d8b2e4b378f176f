' Document-type contract extending the root-namespace IDocument, not the DOVE one, with a date
' format string.
Namespace P6.DOVE

  Public Interface IDocumentType
    Inherits Global.MELVANIA.Data.IDocument

#Region "Properties"
    Property DateFormat As String
#End Region
  End Interface
End Namespace
