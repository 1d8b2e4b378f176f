Imports System.Threading
Imports MELVANIA.Connect.File

''' <summary>
''' A connector that creates records from import arguments and imports files into P6.DOVE.
''' Kept apart from <see cref="IConnector"/> (MELVANIA.Connect.Core.dll), which cannot see
''' <see cref="ImportArguments"/>.
''' </summary>
Public Interface IImportConnector

    Function ImportFile(doc As MELVANIA.Data.P6.DOVE.IDocument) As Boolean
    Function NewDocument(importArgs As ImportArguments) As MELVANIA.Data.IDataDocument
    Function NewDocumentAsync(importArgs As ImportArguments, cancellationToken As CancellationToken) As Task(Of MELVANIA.Data.IDataDocument)
    Sub DeleteDocument(doc As MELVANIA.Data.IDocument)

    Function ImportFileAsync(importArgs As ImportArguments) As Task(Of Boolean)
    Function ImportFileAsync(importArgs As ImportArguments, ct As CancellationToken) As Task(Of Boolean)
    Function ImportFileAsync(importArgs As ImportArguments, transactionId As String, ct As CancellationToken) As Task(Of Boolean)

End Interface
