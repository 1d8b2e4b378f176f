' Resolves an IDocumentMapping for a MIME type, a path or a file by handing each call to extension
' methods over one shared mapping collection. That collection is built once, by
' DocumentMappingsFactory in the shared constructor, so every call sees the same list. Each Create
' method returns the mapping directly, while each Try variant reports success as a Boolean and
' passes the mapping out through its ByRef argument.
Option Explicit On
Option Strict On

Imports MELVANIA.Documents.DocumentMappingsExtensions

Public NotInheritable Class DocumentMappingFactory

 ''' <summary>
 ''' Filled only in the shared constructor and never replaced; Friend lets other code in the same
 ''' assembly read the same list.
 ''' </summary>
 Friend Shared ReadOnly DocumentMappings As IReadOnlyCollection(Of IDocumentMapping)

 Shared Sub New()
  DocumentMappings = New DocumentMappingsFactory().Create()
 End Sub

 ''' <summary>
 ''' Private so no instances can be made; every member is Shared.
 ''' </summary>
 Private Sub New()
  MyBase.New()
 End Sub

 Public Shared Function CreateDocumentMappingByMimeType(ByVal mimeType As String) As IDocumentMapping
  Return DocumentMappings.GetDocumentMapping(mimeType)
 End Function

 Public Shared Function CreateDocumentMappingByPath(ByVal path As String) As IDocumentMapping
  Return DocumentMappings.GetDocumentMappingByPath(path)
 End Function

 Public Shared Function CreateDocumentMapping(ByVal file As MELVANIA.IO.IFile) As IDocumentMapping
  Return DocumentMappings.GetDocumentMapping(file)
 End Function

 Public Shared Function TryCreateDocumentMappingByMimeType(ByVal mimeType As String, ByRef documentMapping As IDocumentMapping) As Boolean
  Return DocumentMappings.TryGetDocumentMapping(mimeType, documentMapping)
 End Function

 Public Shared Function TryCreateDocumentMappingByPath(ByVal path As String, ByRef documentMapping As IDocumentMapping) As Boolean
  Return DocumentMappings.TryGetDocumentMappingByPath(path, documentMapping)
 End Function

 Public Shared Function TryCreateDocumentMapping(ByVal file As MELVANIA.IO.IFile, ByRef documentMapping As IDocumentMapping) As Boolean
  Return DocumentMappings.TryGetDocumentMapping(file, documentMapping)
 End Function

End Class
