' Copies IDocument trees: CopyToCore transfers fields, extended properties, assignments and
' comments, and the public overloads add child documents and the attached file on top. Overloads
' lacking a document or file factory forward to fuller ones with a new DocumentFactory or Nothing,
' and a Nothing file factory leaves the file uncopied. Copy creates the target through the factory
' and runs CopyTo, which recurses into children through Copy, so copy depth follows tree depth.
' Source and target are not checked for Nothing, so either fails at the first property access.
Imports MELVANIA.Collections.IDictionaryExtensions
Imports MELVANIA.Collections.ICopyableCollectionExtensions
Imports MELVANIA.Core.Collections
Imports MELVANIA.Data.P6.DOVE.IDocumentCollectionCopyExtensions
Imports MELVANIA.IO.IFileFactoryExtensions

Namespace P6.DOVE.IDocumentCopyExtensions
Public Module IDocumentCopyExtensions

    <System.Runtime.CompilerServices.Extension>
    Private Sub CopyToCore(ByVal sourceDocument As IDocument, ByVal targetDocument As IDocument)
        targetDocument.Id = sourceDocument.Id
        targetDocument.Description = sourceDocument.Description
        targetDocument.Date = sourceDocument.Date
        ' DateSources gets a new collection filled from a snapshot array, so later changes to
        ' either document's list do not reach the other.
        targetDocument.DateSources = New ObjectModel.ObservableCollection(Of DateTime)(sourceDocument.DateSources.ToArray())
        targetDocument.Direction = sourceDocument.Direction
        ' Area, Category, State and DocumentType go through their own Copy calls, whereas the
        ' other fields are assigned directly.
        targetDocument.Area = sourceDocument.Area.Copy()
        targetDocument.Category = sourceDocument.Category.Copy()
        targetDocument.State = sourceDocument.State.Copy()
        targetDocument.DocumentType = sourceDocument.DocumentType.Copy()
        targetDocument.ProcessingCode = sourceDocument.ProcessingCode
        targetDocument.WorkflowId = sourceDocument.WorkflowId
        targetDocument.WorkflowSection = sourceDocument.WorkflowSection
        targetDocument.DoVeMask = sourceDocument.DoVeMask
        targetDocument.EmailSubject = sourceDocument.EmailSubject
        targetDocument.EmailDate = sourceDocument.EmailDate
        targetDocument.EmailTo = sourceDocument.EmailTo
        targetDocument.EmailCC = sourceDocument.EmailCC
        targetDocument.EmailBCC = sourceDocument.EmailBCC
        targetDocument.EmailFrom = sourceDocument.EmailFrom
        targetDocument.EmailUnsent = sourceDocument.EmailUnsent
        targetDocument.MessageId = sourceDocument.MessageId
        targetDocument.ThreadID = sourceDocument.ThreadID
        targetDocument.OriginalFileName = sourceDocument.OriginalFileName
        targetDocument.DoVeHash = sourceDocument.DoVeHash
        ' The target keeps its own ExtendedProperties object; the source entries are handed over
        ' as an array snapshot.
        targetDocument.ExtendedProperties.AddOrUpdateRange(sourceDocument.ExtendedProperties.ToArray())
        sourceDocument.Assignments.CopyItems(targetDocument.Assignments)
        sourceDocument.Comments.CopyItems(targetDocument.Comments)
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Private Function CanCopyFile(ByVal fileFactory As MELVANIA.IO.IFileFactory, ByVal document As IDocument) As Boolean
        ' True only when a file factory was given and the document exists and has a file; the
        ' null-conditional keeps a Nothing document from throwing here.
        Return fileFactory IsNot Nothing AndAlso document?.File IsNot Nothing
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function Copy(ByVal document As IDocument, ByVal documentFactory As IDocumentFactory) As IDocument
        ' Passing Nothing as the file factory makes CanCopyFile false, so this copy carries no
        ' file.
        Return document.Copy(documentFactory, Nothing)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function Copy(ByVal document As IDocument, ByVal documentFactory As IDocumentFactory, ByVal fileFactory As MELVANIA.IO.IFileFactory) As IDocument
        Dim targetDocument = documentFactory.Create()
        document.CopyTo(targetDocument, documentFactory, fileFactory)
        Return targetDocument
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Sub CopyTo(ByVal sourceDocument As IDocument, ByVal targetDocument As IDocument)
        ' Child copies need a factory, so a fresh DocumentFactory is supplied; with no file
        ' factory the file is not copied.
        sourceDocument.CopyTo(targetDocument, New DocumentFactory)
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub CopyTo(ByVal sourceDocument As IDocument, ByVal targetDocument As IDocument, ByVal documentFactory As IDocumentFactory)
        sourceDocument.CopyTo(targetDocument, documentFactory, Nothing)
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Sub CopyTo(ByVal sourceDocument As IDocument, ByVal targetDocument As IDocument,
                      ByVal documentFactory As IDocumentFactory, ByVal fileFactory As MELVANIA.IO.IFileFactory)
        sourceDocument.CopyToCore(targetDocument)
        ' ToArray snapshots the source children before the loop; children the target already
        ' contains are skipped, and every other child is copied with the same factories and added
        ' unless the copy is Nothing.
        For Each childDocument In sourceDocument.Children.ToArray()
            If Not targetDocument.Children.Contains(childDocument) Then
                Dim targetChildDocument = childDocument.Copy(documentFactory, fileFactory)
                targetDocument.Children.AddIfNotNull(targetChildDocument)
            End If
        Next
        sourceDocument.Children.CopyToChildren(targetDocument, documentFactory, fileFactory)
        If fileFactory.CanCopyFile(sourceDocument) Then
            ' The file is created last, from the source file through the file factory, after
            ' fields and children are in place.
            targetDocument.File = fileFactory.Create(sourceDocument.File)
        End If
    End Sub

    <System.Runtime.CompilerServices.Extension>
    Public Async Function CopyToAsync(ByVal sourceDocument As IDocument, ByVal targetDocument As IDocument,
                                      ByVal documentFactory As IDocumentFactory, ByVal fileFactory As MELVANIA.IO.IFileFactory,
                                      ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task
        sourceDocument.CopyToCore(targetDocument)
        ' Unlike the synchronous CopyTo, children are handled only through CopyToChildrenAsync,
        ' with no inline loop, and the token reaches both the child copy and the file creation.
        Await sourceDocument.Children.CopyToChildrenAsync(targetDocument, documentFactory, fileFactory, cancellationToken)
        If fileFactory.CanCopyFile(sourceDocument) Then
            targetDocument.File = Await fileFactory.CreateAsync(sourceDocument.File, cancellationToken)
        End If
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Async Function CopyAsync(ByVal document As IDocument, ByVal documentFactory As IDocumentFactory,
                              ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of IDocument)
        Return Await document.CopyAsync(documentFactory, Nothing, cancellationToken)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Async Function CopyAsync(ByVal document As IDocument, ByVal documentFactory As IDocumentFactory,
                                    ByVal fileFactory As MELVANIA.IO.IFileFactory,
                                    ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task(Of IDocument)
        ' The target is created asynchronously and then filled by CopyToAsync, with the same token
        ' passed to both steps.
        Dim targetDocument = Await documentFactory.CreateAsync(cancellationToken)
        Await document.CopyToAsync(targetDocument, documentFactory, fileFactory, cancellationToken)
        Return targetDocument
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Async Function CopyToAsync(ByVal sourceDocument As IDocument, ByVal targetDocument As IDocument,
                                ByVal documentFactory As IDocumentFactory, ByVal cancellationToken As System.Threading.CancellationToken) As System.Threading.Tasks.Task
        ' No file factory is passed, so the file is not copied.
        Await sourceDocument.CopyToAsync(targetDocument, documentFactory, Nothing, cancellationToken)
    End Function

End Module
End Namespace
