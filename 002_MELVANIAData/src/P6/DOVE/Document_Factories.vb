' Factory contracts for documents and for the four document value kinds: state, category, area and
' type. Each value factory returns the value interface, and each value interface's Copy returns
' the matching concrete nested class of Document, so callers receive a typed copy. The document
' factory offers both a synchronous Create and a cancellable CreateAsync.
Imports System.Threading
Imports MELVANIA.Data.P6.DoveAttributes

Namespace P6.DOVE
  Public Interface IDocumentFactory
    Function Create() As IDocument
    Function CreateAsync(cancellationToken As CancellationToken) As Task(Of IDocument)
  End Interface

  Public Interface IDocumentStateValueFactory
    Function Create() As IDocumentStateValue
  End Interface

  Public Interface IDocumentStateValue
    Function Copy() As Document.DocumentStateValue
  End Interface

  Public Interface IDocumentCategoryValueFactory
    Function Create() As IDocumentCategoryValue
  End Interface

  Public Interface IDocumentCategoryValue
    Function Copy() As Document.DocumentCategoryValue
  End Interface

  Public Interface IDocumentAreaValueFactory
    Function Create() As IDocumentAreaValue
  End Interface

  Public Interface IDocumentAreaValue
    Function Copy() As Document.DocumentAreaValue
  End Interface

  Public Interface IDocumentTypeValueFactory
    Function Create() As IDocumentTypeValue
  End Interface

  Public Interface IDocumentTypeValue
    Function Copy() As Document.DocumentTypeValue
  End Interface
End Namespace
