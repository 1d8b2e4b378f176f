' Turns paths, streams with a MIME type, IFile objects and attachments into loaded IDocument
' instances. DocumentFactory picks a document implementation from the path, MIME type, file or
' attachment, and the chosen instance's Load or LoadAsync then reads the data. The Load* methods
' validate arguments and return Nothing when no implementation matches. The Try* forms report a
' missing match as False or Nothing, but exceptions from the load itself still propagate. Title
' and content extraction go through the LoadDocumentAndExecuteAction helpers, which load, run a
' delegate on the document, dispose it and use a fallback delegate when nothing could be loaded.
' Save loads or takes a document and writes it to the destination's stream or path.
Imports System.IO
Imports System.Threading
Imports System.Web
Imports DalteVik.Loading
Imports MELVANIA.Documents.Saving
Imports MELVANIA.IO
Imports MELVANIA.Documents.Mapping.FileTypes

''' <summary>
''' Every member is Shared and the class holds no fields, so calls share no state here. Documents
''' returned by the Load methods belong to the caller, who must dispose them.
''' </summary>
Public Class Document

#Region "Create document"

    ''' <summary>
    ''' These obsolete creation members forward to DocumentFactory, apart from the few that add
    ''' their own null check or MIME-type loop.
    ''' </summary>
    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.CreateDocumentByPath(String) instead!")>
    Public Shared Function CreateDocumentByPath(path As String) As IDocument
        Return DocumentFactory.CreateDocumentByPath(path)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.CreateDocumentByMimeType(String) instead!")>
    Public Shared Function CreateDocumentByMimeType(mimeType As String) As IDocument
        Return DocumentFactory.CreateDocumentByMimeType(mimeType)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.CreateDocument(MELVANIA.IO.IFile) instead!")>
    Public Shared Function CreateDocument([file] As IFile) As IDocument
        Return DocumentFactory.CreateDocument([file])
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.CreateDocument(IAttachment) instead!")>
    Public Shared Function CreateDocument(attachment As IAttachment) As IDocument
        Return DocumentFactory.CreateDocument(attachment)
    End Function

    <Obsolete("20.01.2020 kpr: Use CreateDocumentByMimeType(String) instead!")>
    Public Shared Function CreateDocumentByGenericType(genericType As GenericType) As IDocument
        Dim document As IDocument = Nothing

        For Each mimeType In Types.GetMimeTypes(genericType)
            If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then Return document
        Next

        Return Nothing
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.CreateDocumentByMimeType(String) instead!")>
    Public Shared Function TryCreateDocumentByMimeType(mimeType As String) As IDocument
        Return DocumentFactory.CreateDocumentByMimeType(mimeType)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.TryCreateDocument(MELVANIA.IO.IFile) instead!")>
    Private Shared Function TryCreateDocument([file] As IFile) As IDocument
        Return DocumentFactory.CreateDocument([file])
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.TryCreateDocument(IAttachment) instead!")>
    Public Shared Function TryCreateDocument(attachment As IAttachment) As IDocument
        ' A null attachment gives Nothing before MimeType is read. Only the attachment's MIME type
        ' decides the document type here.
        If attachment Is Nothing Then
            Return Nothing
        End If

        Return DocumentFactory.CreateDocumentByMimeType(attachment.MimeType)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.TryCreateDocumentByMimeType(String, ..) instead!")>
    Public Shared Function TryCreateDocumentByMimeType(mimeType As String, ByRef document As IDocument) As Boolean
        Return DocumentFactory.TryCreateDocumentByMimeType(mimeType, document)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.TryCreateDocumentByPath(String, ..) instead!")>
    Public Shared Function TryCreateDocumentByPath(path As String, ByRef document As IDocument) As Boolean
        Return DocumentFactory.TryCreateDocumentByPath(path, document)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.TryCreateDocument(MELVANIA.IO.IFile, ..) instead!")>
    Private Shared Function TryCreateDocument([file] As IFile, ByRef document As IDocument) As Boolean
        Return DocumentFactory.TryCreateDocument([file], document)
    End Function

    <Obsolete("20.01.2020 kpr: Use MELVANIA.Document.DocumentFactory.TryCreateDocument(MELVANIA.Documents.IAttachment, ..) instead!")>
    Public Shared Function TryCreateDocument(attachment As IAttachment, ByRef document As IDocument) As Boolean
        ' A null attachment gives False without calling the factory, so the ByRef document keeps
        ' whatever value the caller passed in.
        If attachment Is Nothing Then
            Return False
        End If

        Return DocumentFactory.TryCreateDocument(attachment, document)
    End Function

#End Region

#Region "Load document"

    ''' <summary>
    ''' ThrowIfNullOrEmpty rejects a null or empty path. The factory chooses the type from the path,
    ''' and Nothing comes back when it knows no type, so callers must check for Nothing before use.
    ''' </summary>
    Public Shared Function LoadDocument(path As String) As IDocument
        ArgumentValidation.ThrowIfNullOrEmpty(path, NameOf(path))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocumentByPath(path, document) Then
            document.Load(path)
        End If

        Return document
    End Function

    ''' <summary>
    ''' The mimeType alone chooses the implementation, whatever extension the path has. The data is
    ''' still read from the path.
    ''' </summary>
    Public Shared Function LoadDocument(path As String, mimeType As String) As IDocument
        ArgumentValidation.ThrowIfNullOrEmpty(path, NameOf(path))
        ArgumentValidation.ThrowIfNullOrEmpty(mimeType, NameOf(mimeType))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
            document.Load(path)
        End If

        Return document
    End Function

    ''' <summary>
    ''' The same mimeType string both selects the implementation and is handed to Load. The stream
    ''' is passed on as it is, at its current position.
    ''' </summary>
    Public Shared Function LoadDocument(stream As Global.System.IO.Stream, mimeType As String) As IDocument
        ArgumentValidation.ThrowIfNull(stream, NameOf(stream))
        ArgumentValidation.ThrowIfNullOrEmpty(mimeType, NameOf(mimeType))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
            document.Load(stream, mimeType)
        End If

        Return document
    End Function

    Public Shared Function LoadDocument([file] As IFile) As IDocument
        ArgumentValidation.ThrowIfNull([file], NameOf([file]))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocument([file], document) Then
            document.Load([file])
        End If

        Return document
    End Function

    ''' <summary>
    ''' This is a pure alias that forwards to TryLoadDocument(path, document).
    ''' </summary>
    Public Shared Function TryLoadDocumentByPath(path As String, ByRef document As IDocument) As Boolean
        Return TryLoadDocument(path, document)
    End Function

    ''' <summary>
    ''' Only the type lookup is a "try": once a type is found, an exception thrown by Load
    ''' propagates instead of giving False. True is returned only after Load completes. The path is
    ''' not validated here.
    ''' </summary>
    Public Shared Function TryLoadDocument(path As String, ByRef document As IDocument) As Boolean
        If DocumentFactory.TryCreateDocumentByPath(path, document) Then
            document.Load(path)

            Return True
        End If

        Return False
    End Function

    Public Shared Function TryLoadDocumentByPath(path As String, mimeType As String, ByRef document As IDocument) As Boolean
        Return TryLoadDocument(path, mimeType, document)
    End Function

    Public Shared Function TryLoadDocument(path As String, mimeType As String, ByRef document As IDocument) As Boolean
        If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
            document.Load(path)

            Return True
        End If

        Return False
    End Function

    Public Shared Function TryLoadDocumentByStream(stream As Global.System.IO.Stream, mimeType As String, ByRef document As IDocument) As Boolean
        Return TryLoadDocument(stream, mimeType, document)
    End Function

    Public Shared Function TryLoadDocument(stream As Global.System.IO.Stream, mimeType As String, ByRef document As IDocument) As Boolean
        If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
            document.Load(stream, mimeType)

            Return True
        End If

        Return False
    End Function

    Public Shared Function TryLoadDocument([file] As IFile, ByRef document As IDocument) As Boolean
        If DocumentFactory.TryCreateDocument([file], document) Then
            document.Load([file])

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns the loaded document, or Nothing when the factory cannot create one for the file.
    ''' </summary>
    Public Shared Function TryLoadDocument([file] As IFile) As IDocument
        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocument([file], document) Then
            document.Load([file])
        End If

        Return document
    End Function

    Public Shared Function TryLoadDocument(attachment As IAttachment, ByRef document As IDocument) As Boolean
        ' The type is resolved from the attachment's MimeType through the stream path, not through
        ' the factory's attachment overload.
        Return TryLoadDocumentByStream(attachment.Stream, attachment.MimeType, document)
    End Function

    ''' <summary>
    ''' The factory's attachment overload picks the type, and the document is then loaded from the
    ''' attachment's stream with its MIME type.
    ''' </summary>
    Public Shared Function TryLoadDocument(attachment As IAttachment) As IDocument
        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocument(attachment, document) Then
            document.Load(attachment.Stream, attachment.MimeType)
        End If

        Return document
    End Function

#End Region

#Region "IsSupported"

    ''' <summary>
    ''' Flattens every mapping's SupportedMimeTypes into one sequence. Distinct with
    ''' OrdinalIgnoreCase counts "application/PDF" and "application/pdf" once, keeping the first
    ''' casing seen. The sequence is lazy and is enumerated again by each caller.
    ''' </summary>
    Public Shared Function GetSupportedMimeTypes() As IEnumerable(Of String)
        Dim mapping = DocumentMappingFactory.DocumentMappings

        Return mapping.SelectMany(Function(x) x.SupportedMimeTypes).Distinct(StringComparer.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' The supported list is rebuilt on every call, and the comparison ignores case, matching the
    ''' Distinct above.
    ''' </summary>
    Public Shared Function IsSupported(mimeType As String) As Boolean
        Dim mimeTypes As IEnumerable(Of String) = Document.GetSupportedMimeTypes()
        Return mimeTypes.Contains(mimeType, StringComparer.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Only the file's MimeType is checked. The path and extension play no part, and a null file
    ''' gives False.
    ''' </summary>
    Public Shared Function IsSupported([file] As IFile) As Boolean
        If [file] Is Nothing Then
            Return False
        End If

        Return Document.IsSupported([file].MimeType)
    End Function

    <Obsolete("17.01.2020 kpr: Use IsSupported(mimeType As String) instead!")>
    Public Shared Function IsSupported(genericType As GenericType) As Boolean
        Dim mimeTypes As IEnumerable(Of String) = Document.GetSupportedMimeTypes()

        For Each mimeType As String In Types.GetMimeTypes(genericType)
            If IsSupported(mimeType) Then
                Return True
            End If
        Next

        Return False
    End Function

#End Region

#Region "Save Files without knowing what is inside"

    ''' <summary>
    ''' The source is loaded through LoadDocument(IFile), so the factory picks the type. The Using
    ''' block disposes the loaded document after it has been written.
    ''' </summary>
    Public Shared Sub Save(source As IFile, destination As IFile, saveOptions As ISaveOptions)
        Using doc As IDocument = Document.LoadDocument(source)
            Document.Save(doc, destination, saveOptions)
        End Using
    End Sub

    ''' <summary>
    ''' CreateDocument(source) picks the type, and the load uses the caller's LoadOptions instead of
    ''' the defaults.
    ''' </summary>
    Public Shared Sub Save(source As IFile, loadOptions As LoadOptions, destination As IFile, saveOptions As ISaveOptions)
        Using doc As IDocument = DocumentFactory.CreateDocument(source)
            ' Loaded with the caller's options (password, encoding ...), from the stream if the
            ' source has one, else from its path.
            If source.Stream IsNot Nothing Then doc.Load(source.Stream, loadOptions) Else doc.Load(source.Path, loadOptions)
            Document.Save(doc, destination, saveOptions)
        End Using
    End Sub

    ''' <summary>
    ''' A destination stream takes priority over its path. The document is not disposed here, so
    ''' ownership stays with the caller.
    ''' </summary>
    Public Shared Sub Save(doc As IDocument, destination As IFile, saveOptions As ISaveOptions)
        If destination.Stream IsNot Nothing Then
            doc.Save(destination.Stream, saveOptions)
        Else
            doc.Save(destination.Path, saveOptions)
        End If
    End Sub

#End Region

#Region "Get Title"
#Region "Overload:  path"
    ''' <summary>
    ''' The title comes from DocumentProperties.Title when it is non-blank, else from the file name.
    ''' The same file-name rule applies when the path is blank or HTTP, or when no type matches. For
    ''' example, "C:\docs\Annual%20Report.pdf" without a stored title gives "Annual%20Report" and
    ''' then, after UrlDecode, "Annual Report".
    ''' </summary>
    Public Shared Overloads Function GetTitle(path As String) As String
        Return Document.LoadDocumentAndExecuteAction(path,
            Function(x) GetTitle(x, path),
            Function() GetTitleCore(path))
    End Function
#End Region

#Region "Overload:  stream and mimeType"
    ''' <summary>
    ''' There is no path to fall back on, so a missing title or an unloadable stream yields
    ''' String.Empty.
    ''' </summary>
    Public Shared Overloads Function GetTitle(stream As Global.System.IO.Stream, mimeType As String) As String
        Return Document.LoadDocumentAndExecuteAction(stream, mimeType, AddressOf GetTitleCore,
            Function() String.Empty)
    End Function
#End Region

#Region "Overload:  file"
    ''' <summary>
    ''' A stream wins over a path, so a file with a stream but no stored title gets an empty title
    ''' rather than its file name. A path is used only if it exists on disk, and with neither
    ''' available an InsufficientFileException is thrown.
    ''' </summary>
    Public Shared Overloads Function GetTitle([file] As IFile) As String
        If [file] Is Nothing Then Throw New ArgumentNullException(NameOf([file]))

        If [file].Stream IsNot Nothing Then
            Return GetTitle([file].Stream, [file].MimeType)
        ElseIf System.IO.File.Exists([file].Path) Then
            Return GetTitle([file].Path)
        Else
            Throw New InsufficientFileException([file])
        End If
    End Function
#End Region

    ''' <summary>
    ''' UrlDecode also turns '+' into a space, so "a+b.docx" becomes "a b". A null or empty path
    ''' gives String.Empty.
    ''' </summary>
    Private Shared Function GetTitleCore(path As String) As String
        If String.IsNullOrEmpty(path) Then Return String.Empty

        Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(path)

        Return HttpUtility.UrlDecode(fileName)
    End Function

    ''' <summary>
    ''' Passes an empty path, so a blank stored title ends up as String.Empty through
    ''' GetTitleCore("").
    ''' </summary>
    Private Shared Function GetTitleCore(document As IDocument) As String
        Return GetTitle(document, String.Empty)
    End Function

    ''' <summary>
    ''' Null-safe on both the document and its properties. A whitespace-only title counts as
    ''' missing, and the file name from path is used in its place.
    ''' </summary>
    Public Shared Overloads Function GetTitle(document As IDocument, path As String) As String
        Dim title As String = document?.DocumentProperties?.Title

        If String.IsNullOrWhiteSpace(title) Then
            Return GetTitleCore(path)
        End If

        Return title
    End Function
#End Region

#Region "Get full content as one string"

#Region "Overload:  path"

    ''' <summary>
    ''' Returns String.Empty when the path is blank or HTTP, or when no document type matches it.
    ''' </summary>
    Public Shared Overloads Function GetContent(path As String) As String
        Return Document.LoadDocumentAndExecuteAction(path, AddressOf Document.GetContentCore, AddressOf Document.GetContentFallbackResult)
    End Function
#End Region

#Region "Overload:  stream and mimeType"
    Public Shared Overloads Function GetContent(stream As Global.System.IO.Stream, mimeType As String) As String
        Return Document.LoadDocumentAndExecuteAction(stream, mimeType, AddressOf Document.GetContentCore, AddressOf Document.GetContentFallbackResult)
    End Function
#End Region

#Region "Overload:  file"
    ''' <summary>
    ''' Like GetTitle(IFile): the stream is preferred, then an existing path, otherwise an exception
    ''' is thrown.
    ''' </summary>
    Public Shared Overloads Function GetContent([file] As IFile) As String
        If [file] Is Nothing Then Throw New ArgumentNullException(NameOf([file]))

        If [file].Stream IsNot Nothing Then
            Return GetContent([file].Stream, [file].MimeType)
        ElseIf System.IO.File.Exists([file].Path) Then
            Return GetContent([file].Path)
        Else
            Throw New InsufficientFileException([file])
        End If
    End Function
#End Region

    ''' <summary>
    ''' The document's own GetContent supplies the whole text as one string.
    ''' </summary>
    Private Shared Function GetContentCore(document As IDocument) As String
        Return document.GetContent()
    End Function

    Private Shared Function GetContentFallbackResult() As String
        Return String.Empty
    End Function
#End Region

#Region "Common"
    ''' <summary>
    ''' Blank paths and HTTP paths, as judged by Types.IsHttp, never reach the factory and go
    ''' straight to the fallback. Because Return evaluates documentAction before Finally runs, the
    ''' action always sees an undisposed document, and disposal follows it. Exceptions from loading
    ''' or from the action propagate after disposal, and only a failed type lookup reaches the final
    ''' fallback.
    ''' </summary>
    Private Shared Function LoadDocumentAndExecuteAction(Of TResult)(
        path As String,
        documentAction As Func(Of IDocument, TResult),
        fallbackAction As Func(Of TResult)
    ) As TResult
        If String.IsNullOrWhiteSpace(path) Then Return fallbackAction.Invoke()
        If Not Types.IsHttp(path) Then
            ' A Using variable cannot be passed ByRef (only a copy would be filled): the
            ' document is disposed in Finally instead.
            Dim document As IDocument = Nothing
            Try
                If TryLoadDocumentByPath(path, document) Then
                    Return documentAction.Invoke(document)
                End If
            Finally
                document?.Dispose()
            End Try
        End If

        Return fallbackAction.Invoke()
    End Function

    Private Shared Function LoadDocumentAndExecuteAction(Of TResult)(
        stream As Global.System.IO.Stream,
        mimeType As String,
        documentAction As Func(Of IDocument, TResult),
        fallbackAction As Func(Of TResult)
    ) As TResult
        ' Only a null stream short-circuits, and the mimeType is left to the factory to accept or
        ' reject. Only the document is disposed here; the stream is left to its owner.
        If stream Is Nothing Then Return fallbackAction.Invoke()

        Dim document As IDocument = Nothing
        Try
            If TryLoadDocumentByStream(stream, mimeType, document) Then
                Return documentAction.Invoke(document)
            End If
        Finally
            document?.Dispose()
        End Try

        Return fallbackAction.Invoke()
    End Function
#End Region

#Region "Async methods"

#Region "LoadDocumentAsync"

#Region "Overload:  path"

    ''' <summary>
    ''' Forwards to the cancellable overload with CancellationToken.None. The same pattern is used
    ''' by every token-less async overload below.
    ''' </summary>
    Public Shared Async Function LoadDocumentAsync(path As String) As Task(Of IDocument)
        Return Await LoadDocumentAsync(path, System.Threading.CancellationToken.None)
    End Function

    ''' <summary>
    ''' Type selection runs synchronously, and only the load is awaited with the token. A cancelled
    ''' load surfaces as an exception from LoadAsync.
    ''' </summary>
    Public Shared Async Function LoadDocumentAsync(path As String, cancellationToken As System.Threading.CancellationToken) As Task(Of IDocument)
        ArgumentValidation.ThrowIfNullOrEmpty(path, NameOf(path))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocumentByPath(path, document) Then
            Await document.LoadAsync(path, cancellationToken)
        End If

        Return document
    End Function

#End Region

#Region "Overload:  path and mimeType"

    Public Shared Async Function LoadDocumentAsync(path As String, mimeType As String) As Task(Of IDocument)
        Return Await LoadDocumentAsync(path, mimeType, System.Threading.CancellationToken.None)
    End Function

    ''' <summary>
    ''' As in the sync version, mimeType selects the implementation and the path is only the data
    ''' source.
    ''' </summary>
    Public Shared Async Function LoadDocumentAsync(path As String, mimeType As String, cancellationToken As System.Threading.CancellationToken) As Task(Of IDocument)
        ArgumentValidation.ThrowIfNullOrEmpty(path, NameOf(path))
        ArgumentValidation.ThrowIfNullOrEmpty(mimeType, NameOf(mimeType))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
            Await document.LoadAsync(path, cancellationToken)
        End If

        Return document
    End Function

#End Region

#Region "Overload: stream and mimeType"

    Public Shared Async Function LoadDocumentAsync(stream As System.IO.Stream, mimeType As String) As Task(Of IDocument)
        Return Await LoadDocumentAsync(stream, mimeType, System.Threading.CancellationToken.None)
    End Function

    ''' <summary>
    ''' The stream is validated as non-null and passed with its MIME type and the token to
    ''' LoadAsync.
    ''' </summary>
    Public Shared Async Function LoadDocumentAsync(stream As System.IO.Stream, mimeType As String, cancellationToken As System.Threading.CancellationToken) As Task(Of IDocument)
        ArgumentValidation.ThrowIfNull(stream, NameOf(stream))
        ArgumentValidation.ThrowIfNullOrEmpty(mimeType, NameOf(mimeType))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
            Await document.LoadAsync(stream, mimeType, cancellationToken)
        End If

        Return document
    End Function

#End Region

#Region "Overload: file"

    Public Shared Async Function LoadDocumentAsync(file As MELVANIA.IO.IFile) As Task(Of IDocument)
        Return Await LoadDocumentAsync(file, System.Threading.CancellationToken.None)
    End Function

    ''' <summary>
    ''' Throws ArgumentNullException itself before the factory sees the file. Nothing is returned
    ''' when no type fits.
    ''' </summary>
    Public Shared Async Function LoadDocumentAsync(file As MELVANIA.IO.IFile, cancellationToken As System.Threading.CancellationToken) As Task(Of IDocument)
        If file Is Nothing Then Throw New ArgumentNullException(NameOf(file))

        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocument(file, document) Then
            Await document.LoadAsync(file, cancellationToken)
        End If

        Return document
    End Function

#End Region
#End Region

#Region "TryLoadDocumentAsync"

#Region "Overload: file"

    Public Shared Async Function TryLoadDocumentAsync(file As MELVANIA.IO.IFile) As Task(Of IDocument)
        Return Await TryLoadDocumentAsync(file, System.Threading.CancellationToken.None)
    End Function

    ''' <summary>
    ''' The file is not null-checked here, so its handling is left to the factory. The result is
    ''' Nothing when no type is created.
    ''' </summary>
    Public Shared Async Function TryLoadDocumentAsync(file As MELVANIA.IO.IFile, cancellationToken As System.Threading.CancellationToken) As Task(Of IDocument)
        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocument(file, document) Then
            Await document.LoadAsync(file, cancellationToken)
        End If

        Return document
    End Function

#End Region

#Region "Overload: attachment"

    Public Shared Async Function TryLoadDocumentAsync(attachment As IAttachment) As Task(Of IDocument)
        Return Await TryLoadDocumentAsync(attachment, System.Threading.CancellationToken.None)
    End Function

    ''' <summary>
    ''' The factory's attachment overload chooses the type, and the attachment's stream and MIME
    ''' type feed LoadAsync.
    ''' </summary>
    Public Shared Async Function TryLoadDocumentAsync(attachment As IAttachment, cancellationToken As System.Threading.CancellationToken) As Task(Of IDocument)
        Dim document As IDocument = Nothing

        If DocumentFactory.TryCreateDocument(attachment, document) Then
            Await document.LoadAsync(attachment.Stream, attachment.MimeType, cancellationToken)
        End If

        Return document
    End Function

#End Region

#End Region

#Region "GetTitleAsync"

#Region "Overload:  path"
    ''' <summary>
    ''' Only loading is asynchronous. The title is taken synchronously from the loaded document,
    ''' with the same file-name fallback as GetTitle(path).
    ''' </summary>
    Public Shared Overloads Async Function GetTitleAsync(path As String, cancellationToken As CancellationToken) As Task(Of String)
        Return Await Document.LoadDocumentAndExecuteActionAsync(path,
            Function(x) GetTitle(x, path),
            Function() GetTitleCore(path),
            cancellationToken)
    End Function
#End Region

#Region "Overload:  stream and mimeType"
    ''' <summary>
    ''' Yields String.Empty when there is no usable title, the stream is null or no type matches.
    ''' </summary>
    Public Shared Overloads Async Function GetTitleAsync(stream As Global.System.IO.Stream, mimeType As String, cancellationToken As CancellationToken) As Task(Of String)
        Return Await Document.LoadDocumentAndExecuteActionAsync(stream, mimeType,
            AddressOf GetTitleCore,
            Function() String.Empty, cancellationToken)
    End Function
#End Region

#Region "Overload:  file"
    ''' <summary>
    ''' The stream is preferred, then an existing path, otherwise an InsufficientFileException is
    ''' thrown. This is the same order as the sync overload.
    ''' </summary>
    Public Shared Overloads Async Function GetTitleAsync([file] As IFile, cancellationToken As CancellationToken) As Task(Of String)
        If [file] Is Nothing Then Throw New ArgumentNullException(NameOf([file]))

        If [file].Stream IsNot Nothing Then
            Return Await GetTitleAsync([file].Stream, [file].MimeType, cancellationToken)
        ElseIf System.IO.File.Exists([file].Path) Then
            Return Await GetTitleAsync([file].Path, cancellationToken)
        Else
            Throw New InsufficientFileException([file])
        End If
    End Function
#End Region

#End Region

#Region "GetContentAsync"

#Region "Overload:  path"

    ''' <summary>
    ''' Returns String.Empty for blank or HTTP paths and for unsupported types.
    ''' </summary>
    Public Shared Overloads Async Function GetContentAsync(path As String, cancellationToken As CancellationToken) As Task(Of String)
        Return Await Document.LoadDocumentAndExecuteActionAsync(path, AddressOf Document.GetContentCore, AddressOf Document.GetContentFallbackResult, cancellationToken)
    End Function
#End Region

#Region "Overload:  stream and mimeType"
    ''' <summary>
    ''' A null stream or an unknown mimeType yields String.Empty instead of an exception.
    ''' </summary>
    Public Shared Overloads Async Function GetContentAsync(stream As System.IO.Stream, mimeType As String, cancellationToken As System.Threading.CancellationToken) As Task(Of String)
        Return Await Document.LoadDocumentAndExecuteActionAsync(stream, mimeType, AddressOf Document.GetContentCore, AddressOf Document.GetContentFallbackResult, cancellationToken)
    End Function
#End Region

#Region "Overload:  file"
    ''' <summary>
    ''' Follows the same stream, then path, then exception order as GetContent(IFile).
    ''' </summary>
    Public Shared Overloads Async Function GetContentAsync([file] As IFile, cancellationToken As System.Threading.CancellationToken) As Task(Of String)
        If [file] Is Nothing Then Throw New ArgumentNullException(NameOf([file]))

        If [file].Stream IsNot Nothing Then
            Return Await GetContentAsync([file].Stream, [file].MimeType, cancellationToken)
        ElseIf System.IO.File.Exists([file].Path) Then
            Return Await GetContentAsync([file].Path, cancellationToken)
        Else
            Throw New InsufficientFileException([file])
        End If
    End Function
#End Region

#End Region

#Region "Common"
    ''' <summary>
    ''' The factory and LoadAsync are called directly instead of through TryLoadDocumentByPath, so
    ''' the load can be awaited with the token. The await sits inside Try, so Finally disposes the
    ''' document after the load and the action finish, and also when LoadAsync faults or is
    ''' cancelled. Blank paths return the fallback without awaiting anything.
    ''' </summary>
    Private Shared Async Function LoadDocumentAndExecuteActionAsync(Of TResult)(
        path As String,
        documentAction As Func(Of IDocument, TResult),
        fallbackAction As Func(Of TResult),
        cancellationToken As CancellationToken
    ) As Task(Of TResult)
        If String.IsNullOrWhiteSpace(path) Then Return fallbackAction.Invoke()
        If Not Types.IsHttp(path) Then
            Dim document As IDocument = Nothing
            Try
                If DocumentFactory.TryCreateDocumentByPath(path, document) Then
                    Await document.LoadAsync(path, cancellationToken)
                    Return documentAction.Invoke(document)
                End If
            Finally
                document?.Dispose()
            End Try
        End If

        Return fallbackAction.Invoke()
    End Function

    ''' <summary>
    ''' Mirrors the path version: a null stream falls back at once, and otherwise the document is
    ''' created from mimeType, loaded, passed to the action and then disposed in Finally.
    ''' </summary>
    Private Shared Async Function LoadDocumentAndExecuteActionAsync(Of TResult)(
        stream As Global.System.IO.Stream,
        mimeType As String,
        documentAction As Func(Of IDocument, TResult),
        fallbackAction As Func(Of TResult),
        cancellationToken As System.Threading.CancellationToken
    ) As Task(Of TResult)
        If stream Is Nothing Then Return fallbackAction.Invoke()

        Dim document As IDocument = Nothing
        Try
            If DocumentFactory.TryCreateDocumentByMimeType(mimeType, document) Then
                Await document.LoadAsync(stream, mimeType, cancellationToken)
                Return documentAction.Invoke(document)
            End If
        Finally
            document?.Dispose()
        End Try

        Return fallbackAction.Invoke()
    End Function

#End Region

#End Region

End Class
