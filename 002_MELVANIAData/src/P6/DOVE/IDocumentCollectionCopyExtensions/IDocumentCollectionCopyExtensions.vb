Imports System.Runtime.CompilerServices
Imports System.Threading
Imports MELVANIA.Core.Collections
Imports MELVANIA.IO
Imports MELVANIA.Data.P6.DOVE.IDocumentCopyExtensions

Namespace P6.DOVE.IDocumentCollectionCopyExtensions

    ''' <summary>
    ''' Provides extension methods for <see cref="IEnumerable(Of IDocument)"/>.
    ''' </summary>
    Public Module IDocumentCollectionCopyExtensions

#Region "Extension Methods"

#Region "Copy"

#Region "To Children"

        ''' <summary>
        ''' Adds a copy of every document from the source documents as a child of the target document.
        ''' </summary>
        ''' <param name="sourceDocuments">The source documents.</param>
        ''' <param name="targetDocument">The target document.</param>
        ''' <param name="documentFactory">The document factory.</param>
        <Extension()>
        Public Sub CopyToChildren(ByVal sourceDocuments As IEnumerable(Of IDocument), ByVal targetDocument As IDocument, ByVal documentFactory As IDocumentFactory)

            ' Forwards with Nothing as the file factory, so Copy alone decides how files are
            ' handled without one.
            sourceDocuments.CopyToChildren(targetDocument, documentFactory, Nothing)

        End Sub

        ''' <summary>
        ''' Adds a copy of every document from the source documents as a child of the target document.
        ''' </summary>
        ''' <param name="sourceDocuments">The source documents.</param>
        ''' <param name="targetDocument">The target document.</param>
        ''' <param name="documentFactory">The document factory.</param>
        ''' <param name="fileFactory">The file factory.</param>
        <Extension()>
        Public Sub CopyToChildren(ByVal sourceDocuments As IEnumerable(Of IDocument), ByVal targetDocument As IDocument, ByVal documentFactory As IDocumentFactory, ByVal fileFactory As IFileFactory)

            For Each sourceDocument In sourceDocuments

                ' Compares the source document itself with the target's children, so a document
                ' already under the target is not copied again. The check runs per item and sees
                ' copies added earlier in this loop.
                If targetDocument.Children.Contains(sourceDocument) Then
                    Continue For
                End If

                ' The copy is made before anything is added, so a failing Copy leaves the target
                ' unchanged for that item. Copies already added for earlier items stay; nothing is
                ' undone.
                Dim targetDocumentChild = sourceDocument.Copy(documentFactory, fileFactory)
                targetDocument.Children.Add(targetDocumentChild)

            Next

        End Sub

        ''' <summary>
        ''' Asynchronously adds a copy of every document from the source documents as a child of the target document.
        ''' </summary>
        ''' <param name="sourceDocuments">The source documents.</param>
        ''' <param name="targetDocument">The target document.</param>
        ''' <param name="documentFactory">The document factory.</param>
        ''' <param name="cancellationToken">A cancellation token to monitor for cancellation requests</param>
        ''' <returns>An awaitable Task.</returns>
        <Extension()>
        Public Async Function CopyToChildrenAsync(ByVal sourceDocuments As IEnumerable(Of IDocument), ByVal targetDocument As IDocument, ByVal documentFactory As IDocumentFactory, ByVal cancellationToken As CancellationToken) As Task
            ' Forwards with Nothing as the file factory, like the synchronous overload.
            Await sourceDocuments.CopyToChildrenAsync(targetDocument, documentFactory, Nothing, cancellationToken)
        End Function

        ''' <summary>
        ''' Adds a copy of every document from the source documents as a child of the target document.
        ''' </summary>
        ''' <param name="sourceDocuments">The source documents.</param>
        ''' <param name="targetDocument">The target document.</param>
        ''' <param name="documentFactory">The document factory.</param>
        ''' <param name="fileFactory">The file factory.</param>
        <Extension()>
        Public Async Function CopyToChildrenAsync(ByVal sourceDocuments As IEnumerable(Of IDocument), ByVal targetDocument As IDocument, ByVal documentFactory As IDocumentFactory, ByVal fileFactory As IFileFactory, ByVal cancellationToken As CancellationToken) As Task

            For Each sourceDocument In sourceDocuments

                ' Same skip rule as the synchronous version: documents already among the target's
                ' children are left out.
                If targetDocument.Children.Contains(sourceDocument) Then
                    Continue For
                End If

                ' Copies run one after another, so children are added in source order. The token
                ' reaches only CopyAsync; the loop itself never checks it.
                Dim targetDocumentChild = Await sourceDocument.CopyAsync(documentFactory, fileFactory, cancellationToken)
                targetDocument.Children.Add(targetDocumentChild)

            Next

        End Function

#End Region

#End Region

#End Region

    End Module

End Namespace
