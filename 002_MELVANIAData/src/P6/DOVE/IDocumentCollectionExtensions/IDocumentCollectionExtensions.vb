Imports System.Runtime.CompilerServices
Imports System.Threading
Imports MELVANIA.Core.Collections
Imports MELVANIA.Data.P6.DOVE.IDocumentExtensions

Namespace P6.DOVE.IDocumentCollectionExtensions

    ''' <summary>
    ''' Provides extension methods for <see cref="IEnumerable(Of IDocument)"/>.
    ''' </summary>
    Public Module IDocumentCollectionExtensions

#Region "Extension Methods"

#Region "Get"

#Region "Get Import Documents"

        ''' <summary>
        ''' Gets the documents specified to be imported.
        ''' </summary>
        ''' <param name="documents">The documents from which to get the marked ones.</param>
        ''' <returns>The documents marked for import.</returns>
        <Extension()>
        Public Function GetImportDocuments(ByVal documents As IEnumerable(Of IDocument)) As IEnumerable(Of IDocument)

            Dim markedForImportDocuments = New List(Of IDocument)
            ' Marked documents at this level come before any descendants. For roots A (marked,
            ' with marked child A1) and B (marked), the result is A, B, A1. Duplicates are kept.
            markedForImportDocuments.AddRange(documents.Where(
                                                Function(document)
                                                    Return document.IsMarkedForImport()
                                                End Function))

            For Each document In documents
                ' Recursion stops at documents without children. Empty input yields an empty list.
                markedForImportDocuments.AddRange(document.Children.GetImportDocuments())
            Next

            Return markedForImportDocuments

        End Function

#End Region

#End Region

        <Extension()>
        Public Async Function UpdateAsync(ByVal documents As IEnumerable(Of IDocument), ByVal cancellationToken As CancellationToken) As Task
            For Each item As IDocument In documents
                ' Assignments update one document at a time. A failure stops the loop and leaves
                ' later documents not updated.
                Await item.Assignments.UpdateAsync(cancellationToken)
            Next
        End Function

#End Region

    End Module

End Namespace
