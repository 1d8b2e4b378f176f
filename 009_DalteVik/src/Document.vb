' Routes file, attachment, stream and path inputs to concrete document types through the shared
' DocumentMappings list, then loads, reads or saves those documents. Each entry point first asks
' the mappings for a new, unloaded instance that matches the input, then loads it. The
' LoadDocument and TryLoadDocument members hand that instance to the caller, who must dispose it,
' while Save, GetTitle and GetContent own it and dispose it in a Using block. Loads routed through
' LoadOrDispose or LoadOrDisposeAsync dispose the half-built document before rethrowing, so
' callers never receive one that failed. The async members mirror the sync ones and pass a
' CancellationToken on to LoadAsync.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports MELVANIA.Documents
Imports MELVANIA.Documents.DocumentMappingsExtensions
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO
Imports MELVANIA.Documents.Saving
Imports DalteVik.Loading
Imports System.Threading
Imports System.Threading.Tasks

Public Class Document

    ''' <summary>
    ''' Shared table that every lookup in this class reads. Each entry pairs a document type with a
    ''' factory lambda that builds a new instance on every call, so no document instance is shared
    ''' between callers. Because this is a public, assignable field, replacing the collection
    ''' changes what all members below can create.
    ''' </summary>
    Public Shared DocumentMappings As IReadOnlyCollection(Of IDocumentMapping) = New IDocumentMapping() {
        New DocumentMapping(Of Pdf.Document)(Function() New Pdf.Document()),
        New DocumentMapping(Of Text.Document)(Function() New Text.Document()),
        New DocumentMapping(Of DalteVik.Words.Document)(Function() New DalteVik.Words.Document()),
            New DocumentMapping(Of Mails.MailMessage)(Function() New Mails.MailMessage()),
        New DocumentMapping(Of Cells.Document)(Function() New Cells.Document()),
            New DocumentMapping(Of Slides.Document)(Function() New Slides.Document()),
        New DocumentMapping(Of Imaging.Image)(Function() New Imaging.Image())}

    ''' <summary>
    ''' This and the other attributed wrappers only forward to the same-named extension methods on
    ''' DocumentMappings and add no behaviour of their own.
    ''' </summary>
    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function GetSupportedMimeTypes() As IEnumerable(Of String)
        Return DocumentMappings.GetSupportedMimeTypes
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function CreateDocumentByPath(path As String) As IDocument
        Return DocumentMappings.CreateDocumentByPath(path)
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function CreateDocumentByMimeType(mimeType As String) As IDocument
        Return DocumentMappings.CreateDocument(mimeType)
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function CreateDocument([file] As IFile) As IDocument
        Return DocumentMappings.CreateDocument([file])
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function CreateDocument(attachment As IAttachment) As IDocument
        Return DocumentMappings.CreateDocument(attachment)
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function CreateDocumentByGenericType([genericType] As GenericType) As IDocument
        Return DocumentMappings.CreateDocument([genericType])
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function TryCreateDocumentByMimeType(mimeType As String) As IDocument
        ' TryCreateDocument reports a missing mapping through its Boolean result, and that case
        ' turns into a Nothing return instead of an exception.
        Dim document As IDocument = Nothing
        If DocumentMappings.TryCreateDocument(mimeType, document) Then Return document
        Return Nothing
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function TryCreateDocumentByMimeType(mimeType As String, ByRef document As IDocument) As Boolean
        Return DocumentMappings.TryCreateDocument(mimeType, document)
    End Function

    Public Shared Function LoadDocument([file] As IFile) As IDocument
        ' A null file throws here, whereas TryLoadDocument returns Nothing for the same input.
        If [file] Is Nothing Then Throw New ArgumentNullException("file")

        ' If no mapping fits, CreateDocument throws before any instance exists, so there is
        ' nothing to dispose.
        Dim document As IDocument = DocumentMappings.CreateDocument([file])
        ' The lambda captures document, so the instance that is loaded is the same one that is
        ' disposed on failure or returned on success.
        LoadOrDispose(document, Sub() document.Load([file]))
        Return document
    End Function

    Public Shared Function TryLoadDocument([file] As IFile) As IDocument
        If [file] Is Nothing Then Return Nothing

        Dim document As IDocument = Nothing
        ' Only a missing mapping yields Nothing. When a mapping is found but the load fails, the
        ' exception still reaches the caller through LoadOrDispose.
        If DocumentMappings.TryCreateDocument([file], document) Then
            LoadOrDispose(document, Sub() document.Load([file]))
        End If

        Return document
    End Function

    Public Shared Function TryLoadDocument(attachment As IAttachment) As IDocument
        If attachment Is Nothing Then Return Nothing

        Dim document As IDocument = Nothing
        If DocumentMappings.TryCreateDocument(attachment, document) Then
            ' An attachment is loaded from its stream and declared MIME type, not from a path.
            LoadOrDispose(document, Sub() document.Load(attachment.Stream, attachment.MimeType))
        End If

        Return document
    End Function

    ''' <summary>
    ''' Runs the load of a new document. A failed load disposes the document before the exception
    ''' goes on to the caller.
    ''' </summary>
    Private Shared Sub LoadOrDispose(document As IDocument, load As Action)
        Try
            load()
        Catch
            ' The null-conditional call means a Nothing document lets the original exception
            ' through without adding a NullReferenceException.
            document?.Dispose()
            ' A bare Throw rethrows the caught exception with its original stack trace.
            Throw
        End Try
    End Sub

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function IsSupported(mimeType As String) As Boolean
        Return DocumentMappings.IsSupported(mimeType)
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function IsSupported([genericType] As GenericType) As Boolean
        Return DocumentMappings.IsSupported([genericType])
    End Function

    <Obsolete("28.01.2022 jdo: Use BS.Documents.DocumentMappingsExtensions instead!")>
    Public Shared Function IsSupported([file] As IFile) As Boolean
        Return DocumentMappings.IsSupported([file])
    End Function

    Public Shared Sub Save([source] As IFile, destination As IFile, saveOptions As ISaveOptions)
        ' LoadDocument picks the type from source and loads with default options. End Using
        ' disposes the document even if the save throws.
        Using doc As IDocument = LoadDocument([source])
            Save(doc, destination, saveOptions)
        End Using
    End Sub

    Public Shared Sub Save([source] As IFile, [loadOptions] As LoadOptions, destination As IFile, saveOptions As ISaveOptions)
        Using doc As IDocument = DocumentMappings.CreateDocument([source])
            ' Loaded with the caller's options (password, encoding ...), from the stream if the
            ' source has one, else from its path.
            If [source].Stream IsNot Nothing Then doc.Load([source].Stream, [loadOptions]) Else doc.Load([source].Path, [loadOptions])
            Save(doc, destination, saveOptions)
        End Using
    End Sub

    Public Shared Sub Save(doc As IDocument, destination As IFile, saveOptions As ISaveOptions)
        ' A destination stream takes precedence over its path, so a file that carries both is
        ' written to the stream. This method neither rewinds nor closes that stream.
        If destination.Stream IsNot Nothing Then
            doc.Save(destination.Stream, saveOptions)
        Else
            doc.Save(destination.Path, saveOptions)
        End If
    End Sub

    Public Shared Function GetTitle(path As String) As String
        If String.IsNullOrWhiteSpace(path) Then Return String.Empty
        ' HTTP paths are never loaded and yield an empty title, just like a blank path.
        If Not Types.IsHttp([path]) Then
            Using document As IDocument = DocumentMappings.CreateDocumentByPath(path)
                document.Load([path])
                ' The title is read before End Using disposes the document, so the returned string
                ' is obtained while the document is still open.
                Return document.Metadata.Title
            End Using
        End If
        Return String.Empty
    End Function

    Public Shared Function GetTitle(stream As Global.System.IO.Stream, mimeType As String) As String
        ' Only a null stream short-circuits. Any mimeType, including an unmapped one, is passed on
        ' to CreateDocument.
        If stream Is Nothing Then Return String.Empty
        Using document As IDocument = DocumentMappings.CreateDocument(mimeType)
            document.Load([stream], mimeType)
            Return document.Metadata.Title
        End Using
    End Function

    Public Shared Function GetContent(path As String) As String
        If String.IsNullOrWhiteSpace(path) Then Return String.Empty
        Using document As IDocument = DocumentMappings.CreateDocumentByPath(path)
            document.Load([path])
            ' The text is extracted inside the Using block, before disposal.
            Return document.GetContent()
        End Using
    End Function

    Public Shared Function GetContent(stream As Global.System.IO.Stream, mimeType As String) As String

        If stream Is Nothing Then Return String.Empty

        Using document As IDocument = DocumentMappings.CreateDocument(mimeType)
            document.Load([stream], mimeType)
            Return document.GetContent()
        End Using
    End Function

    Public Shared Async Function LoadDocumentAsync([file] As IFile) As Task(Of IDocument)
        ' Passes CancellationToken.None, so the load started by this overload cannot be cancelled.
        Return Await LoadDocumentAsync([file], CancellationToken.None)
    End Function

    Public Shared Async Function LoadDocumentAsync([file] As IFile, ct As CancellationToken) As Task(Of IDocument)
        If [file] Is Nothing Then Throw New ArgumentNullException("file")
        Dim document As IDocument = DocumentMappings.CreateDocument([file])
        ' The Func returns the task from LoadAsync, so LoadOrDisposeAsync awaits the real load and
        ' sees its exceptions. A cancellation also counts as a failure and disposes the document.
        Await LoadOrDisposeAsync(document, Function() document.LoadAsync([file], ct))
        Return document
    End Function

    Public Shared Async Function TryLoadDocumentAsync([file] As IFile) As Task(Of IDocument)
        Return Await TryLoadDocumentAsync([file], CancellationToken.None)
    End Function

    Public Shared Async Function TryLoadDocumentAsync([file] As IFile, ct As CancellationToken) As Task(Of IDocument)
        If [file] Is Nothing Then Return Nothing
        Dim document As IDocument = Nothing
        If DocumentMappings.TryCreateDocument([file], document) Then
            ' As in the sync TryLoadDocument, only a missing mapping gives Nothing, and load
            ' failures and cancellations still propagate.
            Await LoadOrDisposeAsync(document, Function() document.LoadAsync([file], ct))
        End If
        Return document
    End Function

    Public Shared Async Function TryLoadDocumentAsync(attachment As IAttachment) As Task(Of IDocument)
        Return Await TryLoadDocumentAsync(attachment, CancellationToken.None)
    End Function

    Public Shared Async Function TryLoadDocumentAsync(attachment As IAttachment, ct As CancellationToken) As Task(Of IDocument)
        If attachment Is Nothing Then Return Nothing
        Dim document As IDocument = Nothing
        If DocumentMappings.TryCreateDocument(attachment, document) Then
            ' The stream and MIME type come from the attachment, and ct is forwarded so the caller
            ' can abort a long load.
            Await LoadOrDisposeAsync(document, Function() document?.LoadAsync(attachment.Stream, attachment.MimeType, ct))
        End If
        Return document
    End Function

    ''' <summary>
    ''' The awaited form of LoadOrDispose.
    ''' </summary>
    Private Shared Async Function LoadOrDisposeAsync(document As IDocument, load As Func(Of Task)) As Task
        Try
            ' The load is awaited inside Try, so faults from the asynchronous load land in the
            ' Catch block. If the task were returned without awaiting, the document would not be
            ' disposed on failure.
            Await load()
        Catch
            document?.Dispose()
            Throw
        End Try
    End Function

    Public Shared Async Function GetTitleAsync(path As String, ct As CancellationToken) As Task(Of String)
        If String.IsNullOrWhiteSpace(path) Then Return String.Empty
        Using document As IDocument = DocumentMappings.CreateDocumentByPath(path)
            ' Unlike GetTitle(path), this overload does no HTTP check, so any non-blank path goes
            ' to the mappings and to LoadAsync.
            Await document.LoadAsync([path], ct)
            Return document.Metadata.Title
        End Using
    End Function

    Public Shared Async Function GetTitleAsync(stream As Global.System.IO.Stream, mimeType As String, ct As CancellationToken) As Task(Of String)
        If stream Is Nothing Then Return String.Empty
        Using document As IDocument = DocumentMappings.CreateDocument(mimeType)
            ' The title is read only after the awaited load completes and before End Using
            ' disposes the document.
            Await document.LoadAsync([stream], mimeType, ct)
            Return document.Metadata.Title
        End Using
    End Function

    Public Shared Async Function GetContentAsync(path As String, ct As CancellationToken) As Task(Of String)
        If String.IsNullOrWhiteSpace(path) Then Return String.Empty
        Using document As IDocument = DocumentMappings.CreateDocumentByPath(path)
            Await document.LoadAsync([path], ct)
            ' Blank paths return an empty string without touching the mappings. Any other path
            ' must resolve to a mapping through CreateDocumentByPath.
            Return document.GetContent()
        End Using
    End Function

    Public Shared Async Function GetContentAsync(stream As Global.System.IO.Stream, mimeType As String, ct As CancellationToken) As Task(Of String)
        If stream Is Nothing Then Return String.Empty
        Using document As IDocument = DocumentMappings.CreateDocument(mimeType)
            ' The MIME type chooses the document type and is passed to LoadAsync again, so the
            ' loader receives the same format hint that selected it.
            Await document.LoadAsync([stream], mimeType, ct)
            Return document.GetContent()
        End Using
    End Function
End Class
