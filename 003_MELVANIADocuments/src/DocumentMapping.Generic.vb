''' <summary>
''' Generic form of DocumentMapping that limits the document type to IDocument implementations with
''' a public parameterless constructor, and adds no members of its own.
''' </summary>
Public Class DocumentMapping(Of TDocument As {New, IDocument})
  Inherits DocumentMapping

End Class
