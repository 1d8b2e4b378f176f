Imports System.IO
Imports System.Threading
Imports System.Threading.Tasks

Namespace Loading

#Region "IDocumentLoader"

  ''' <summary>
  ''' Generic loader that turns a path or a stream, plus options of a type the implementer chooses,
  ''' into a document of a type the implementer also chooses.
  ''' </summary>
  Public Interface IDocumentLoader(Of TLoadOptions, TDocument)

    Function LoadDocument(path As String, loadOptions As TLoadOptions) As TDocument
    ''' <summary>
    ''' Each source has a synchronous form and an async form, and the async form adds a cancellation
    ''' token.
    ''' </summary>
    Function LoadDocumentAsync(path As String, loadOptions As TLoadOptions, cancellationToken As CancellationToken) As Task(Of TDocument)

    Function LoadDocument(stream As Stream, loadOptions As TLoadOptions) As TDocument
    Function LoadDocumentAsync(stream As Stream, loadOptions As TLoadOptions, cancellationToken As CancellationToken) As Task(Of TDocument)

  End Interface

#End Region

End Namespace
