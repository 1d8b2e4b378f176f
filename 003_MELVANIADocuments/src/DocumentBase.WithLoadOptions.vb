Imports MELVANIA.Core
Imports MELVANIA.Core.Extensions
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Mapping.FileTypes

Imports System.Threading

''' <summary>
''' Base abstract class representing a document.
''' </summary>
''' <typeparam name="TDocument">Type of the document</typeparam>
''' <typeparam name="TDocumentLoaderLoadOptions">Type of the document loader load options.</typeparam>
''' <typeparam name="TLoadOptions">Type of the load options.</typeparam>
''' <remarks>
''' Type parameter <typeparamref name="TLoadOptions"/> has a constraint, it has to be a reference type implementing
''' <see cref="IConvertableLoadOptions(Of TDocumentLoaderLoadOptions)"/>.
''' </remarks>
Public MustInherit Class DocumentBase(Of TDocument,
                                         TDocumentLoaderLoadOptions,
                                         TLoadOptions As {Class, IConvertableLoadOptions(Of TDocumentLoaderLoadOptions)})
    Implements IDocument
    Implements Saving.IDocumentSaver
    Implements IInternalDocumentProvider(Of TDocument)
    Implements IHasCurrentMimeType

    Private disposedValue As Boolean

    Protected Sub New()
        ' This calls an overridable method from the base constructor, so an override runs before
        ' the derived class's field initializers and constructor body. It must not rely on derived
        ' state set there.
        Me.DocumentLoader = Me.CreateDocumentLoader()
    End Sub

    ''' <summary>
    ''' Document object
    ''' </summary>
    ''' <remarks>
    ''' We keep a reference to the document object we want to load.
    ''' (Just to manage the document life span of loaded document.
    ''' </remarks>
    Private _Document As TDocument

    ''' <summary>
    ''' This is Nothing until a load succeeds and again after Close.
    ''' </summary>
    Protected ReadOnly Property Document As TDocument
        Get
            Return Me._Document
        End Get
    End Property

    Private _SaveOptionsHandler As Saving.ISaveOptionsHandler

    Protected Property SaveOptionsHandler As Saving.ISaveOptionsHandler
        Get
            Return Me._SaveOptionsHandler
        End Get
        Set
            Me._SaveOptionsHandler = Value
        End Set
    End Property

    Private _CurrentMimeType As String

    ''' <summary>
    ''' This is Nothing before the first successful load and after Close.
    ''' </summary>
    Public ReadOnly Property CurrentMimeType As String Implements IHasCurrentMimeType.CurrentMimeType
        Get
            Return Me._CurrentMimeType
        End Get
    End Property

    Protected Sub SetCurrentMimeType(mimeType As String)
        Me._CurrentMimeType = mimeType
    End Sub

    Private _Metadata As IDocumentMetadata

    Public ReadOnly Property Metadata As IDocumentMetadata Implements IDocument.Metadata
        Get
            Return Me._Metadata
        End Get
    End Property

    ''' <summary>
    ''' Close passes Nothing, so overrides must accept Nothing.
    ''' </summary>
    Protected Overridable Sub SetMetadata(metadata As IDocumentMetadata)
        Me._Metadata = metadata
    End Sub

    <Obsolete("2022-08-29 jdo: Use Metadata instead!")>
    Public ReadOnly Property DocumentProperties As IDocumentMetadata Implements IDocument.DocumentProperties
        Get
            Return Me.Metadata
        End Get
    End Property

    <Obsolete("2022-08-29 jdo: Use SetMetadata instead!")>
    Protected Overridable Sub SetDocumentProperties(documentProperties As IDocumentMetadata)
        Me.SetMetadata(documentProperties)
    End Sub

    Private _IsEncrypted As Boolean

    Public ReadOnly Property IsEncrypted As Boolean Implements IDocument.IsEncrypted
        Get
            Return Me._IsEncrypted
        End Get
    End Property

    Protected Overridable Sub SetIsEncrypted(isEncrypted As Boolean)
        Me._IsEncrypted = isEncrypted
    End Sub

    Private _Attachments As ICollection(Of IAttachment)

    ''' <summary>
    ''' This is private, so attachments are reachable only through IDocument.
    ''' </summary>
    Private ReadOnly Property Attachments As ICollection(Of IAttachment) Implements IDocument.Attachments
        Get
            Return Me._Attachments
        End Get
    End Property

    Protected Overridable Sub SetAttachments(attachments As ICollection(Of IAttachment))
        ' The previous collection's items are disposed and the collection cleared before it is
        ' replaced. Passing the collection that is already set would leave it empty with disposed
        ' items.
        Core.Collections.Collection.TryDisposeAndClear(Me._Attachments)
        Me._Attachments = attachments
    End Sub

    ''' <summary>
    ''' Sets the document to manage document life span.
    ''' </summary>
    ''' <param name="document"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub SetDocument(document As TDocument)
        ' Only the reference is replaced here. Close passes Nothing, so overrides must accept
        ' Nothing.
        Me._Document = document
    End Sub

    ''' <summary>
    ''' Gets the used document.
    ''' </summary>
    ''' <returns>The document.</returns>
    ''' <remarks>
    ''' For better documents processing.
    ''' </remarks>
    Public Function GetDocument() As TDocument Implements IInternalDocumentProvider(Of TDocument).GetDocument
        Return Me.Document
    End Function

    Public Function GetInternalDocument() As TDocument Implements IInternalDocumentProvider(Of TDocument).GetInternalDocument
        Return Me.Document
    End Function

    ''' <summary>
    ''' Loads a document from path.
    ''' </summary>
    ''' <remarks>Deprecated.</remarks>
    Public Sub Load(path As String) Implements IDocument.Load
        ' The options are created here and disposed here. The inner Load does not dispose them.
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByPath(path)
            Me.Load(path, loadOptions)
        End Using 'loadOptions
    End Sub

    ''' <summary>
    ''' Loads a document from path.
    ''' </summary>
    '''  <remarks>Deprecated.</remarks>
    Public Sub Load(path As String, mimeType As String) Implements IDocument.Load
        Using LoadOptions As ILoadOptions = Me.CreateLoadOptionsByMimeType(mimeType)
            Me.Load(path, LoadOptions)
        End Using 'loadOptions
    End Sub

    ''' <summary>
    ''' Loads a document from path.
    ''' </summary>
    ''' <remarks>Deprecated.</remarks>
    Public Overridable Sub Load(path As String, loadOptions As ILoadOptions) Implements IDocument.Load
        Me.Load(loadOptions,
                Function(convertedLoadOptions As TDocumentLoaderLoadOptions)
                    Return Me.DocumentLoader.LoadDocument(path, convertedLoadOptions)
                End Function)
    End Sub

    ''' <summary>
    ''' Loads a document from stream.
    ''' </summary>
    ''' <remarks>Deprecated.</remarks>
    Public Sub Load(stream As System.IO.Stream)
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByStream(stream)
            Me.Load(stream, loadOptions)
        End Using 'loadOptions
    End Sub

    ''' <summary>
    ''' Loads a document from stream.
    ''' </summary>
    ''' <remarks>Deprecated.</remarks>
    Public Overridable Sub Load(stream As System.IO.Stream, mimeType As String) Implements IDocument.Load
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByMimeType(mimeType)
            Me.Load(stream, loadOptions)
        End Using 'loadOptions
    End Sub

    ''' <summary>
    ''' Loads a document from stream.
    ''' </summary>
    ''' <remarks>Deprecated.</remarks>
    Public Overridable Sub Load(stream As System.IO.Stream, loadOptions As ILoadOptions) Implements IDocument.Load
        Me.Load(loadOptions,
                Function(convertedLoadOptions As TDocumentLoaderLoadOptions)
                    Return Me.DocumentLoader.LoadDocument(stream, convertedLoadOptions)
                End Function)
    End Sub

    ''' <summary>
    ''' Loads a document from file-object.
    ''' </summary>
    ''' <param name="file">A file-like object from which content should be used.</param>
    Public Sub Load(file As IO.IFile) Implements IDocument.Load
        ' A stream takes precedence over a path when the file carries both.
        If file.Stream IsNot Nothing Then
            Me.Load(file.Stream, file.MimeType)
        ElseIf Not String.IsNullOrEmpty(file.Path) Then
            Me.Load(file.Path, file.MimeType)
        Else
            ' This is reached only when the file has no stream and an empty or missing path.
            Throw New IO.InsufficientFileException(file)
        End If
    End Sub

    ''' <summary>
    ''' Loads the document through the given load callback.
    ''' </summary>
    ''' <param name="loadOptions">Load options.</param>
    ''' <param name="loadCallback">Load procedure.</param>
    ''' <remarks></remarks>
    <Obsolete("2022-11-16 jdo: Use Load(ILoadOptions, Func(Of TDocumentLoaderLoadOptions, TDocument)) instead!")>
    Protected Sub Load(loadOptions As ILoadOptions,
                       loadCallback As Func(Of IConvertableLoadOptions(Of TDocumentLoaderLoadOptions), TDocument))
        Dim requiresDisposing As Boolean
        Dim convertedLoadOptions As IConvertableLoadOptions(Of TDocumentLoaderLoadOptions) = Nothing

        Try
            convertedLoadOptions = VerifyLoadOptions(loadOptions)
            requiresDisposing = loadOptions IsNot convertedLoadOptions

            Me.PreLoad(convertedLoadOptions)

            Dim document As TDocument = loadCallback.Invoke(convertedLoadOptions)

            Me.SetDocument(document)
            Me.PostLoad(convertedLoadOptions)
        Finally
            ' This obsolete overload hands the converted options themselves to the callback, not
            ' the result of Convert.
            If requiresDisposing AndAlso (convertedLoadOptions IsNot Nothing) Then convertedLoadOptions.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the document through the given load callback.
    ''' </summary>
    ''' <param name="loadOptions">Load options.</param>
    ''' <param name="loadCallback">Load procedure.</param>
    Protected Sub Load(loadOptions As ILoadOptions,
                       loadCallback As Func(Of TDocumentLoaderLoadOptions, TDocument))
        Dim requiresDisposing As Boolean
        Dim convertedLoadOptions As IConvertableLoadOptions(Of TDocumentLoaderLoadOptions) = Nothing

        Try
            convertedLoadOptions = VerifyLoadOptions(loadOptions)
            ' Only options produced by VerifyLoadOptions are owned here. Options passed in by the
            ' caller are never disposed by this method.
            requiresDisposing = loadOptions IsNot convertedLoadOptions

            Me.PreLoad(convertedLoadOptions)

            ' Convert runs after PreLoad, so anything PreLoad sets on the options shows up in the
            ' loader options.
            Dim documentLoaderLoadOptions As TDocumentLoaderLoadOptions = convertedLoadOptions.Convert

            Dim document As TDocument = loadCallback.Invoke(documentLoaderLoadOptions)

            ' SetDocument runs before PostLoad, so PostLoad overrides can already read Document.
            ' If the callback throws, neither runs and the previous document reference stays.
            Me.SetDocument(document)
            Me.PostLoad(convertedLoadOptions)
        Finally
            ' VerifyLoadOptions returns Nothing when the options are not a TLoadOptions. The null
            ' check keeps Dispose from running on it in that case.
            If requiresDisposing AndAlso (convertedLoadOptions IsNot Nothing) Then convertedLoadOptions.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Is called before the load procedure.
    ''' </summary>
    Protected Overridable Sub PreLoad(loadOptions As ILoadOptions)
        ' nothing to do here for now...
    End Sub

    ''' <summary>
    ''' Is called after the load procedure.
    ''' </summary>
    ''' <remarks>
    ''' Be carefull -> if the load procedure has failed (exception), this method is not called.
    ''' </remarks>
    Protected Overridable Sub PostLoad(loadOptions As ILoadOptions)
        ' CurrentMimeType set here later drives Save(stream) and the path-based save fallback. An
        ' override should call the base or set the mime type itself.
        Me.SetCurrentMimeType(loadOptions.MimeType)
    End Sub

    ''' <summary>
    ''' Verifies the given load options.
    ''' </summary>
    ''' <param name="loadOptions">The load options to verify.</param>
    ''' <returns>The load options to use.</returns>
    Protected Overridable Function VerifyLoadOptions(loadOptions As ILoadOptions) As ILoadOptions
        ' TryCast gives Nothing for input that is Nothing or not a TLoadOptions. An override may
        ' return a new instance instead; the load methods dispose it because it differs from the
        ' input.
        Return TryCast(loadOptions, TLoadOptions)
    End Function


    ''' <summary>
    ''' Creates the load options by the mime type.
    ''' </summary>
    ''' <param name="mimeType">The mime type (to load with).</param>
    ''' <returns>The load options to use.</returns>
    Protected Overridable Function CreateLoadOptionsByMimeType(mimeType As String) As ILoadOptions
        Return New LoadOptions(mimeType)
    End Function

    Protected Overridable Function CreateLoadOptionsByPath(path As String) As ILoadOptions
        ' An empty or unrecognised name still goes through CreateLoadOptionsByMimeType, so the
        ' load options always come from that single method.
        Dim mimeType As String = Types.GetMimeTypeByFileName(path, False)

        Return Me.CreateLoadOptionsByMimeType(mimeType)
    End Function

    Protected Overridable Function CreateLoadOptionsByStream(stream As System.IO.Stream) As ILoadOptions
        ' String.Empty is passed as the second argument here, unlike the save path, which passes
        ' CurrentMimeType.
        Dim mimeType As String = IO.Stream.GetMimeType(stream, String.Empty)

        Return Me.CreateLoadOptionsByMimeType(mimeType)
    End Function

    ''' <summary>
    ''' Saves a document to a path.
    ''' </summary>
    ''' <param name="path">The path where to save a document.</param>
    ''' <remarks>Deprecated.</remarks>
    Public Sub Save(path As String) Implements IDocument.Save
        ' CreateSaveOptionsByPath can return Nothing when no factory is set. Using accepts Nothing
        ' and simply skips Dispose, so Nothing reaches the inner Save.
        Using saveOptions As Saving.ISaveOptions = Me.CreateSaveOptionsByPath(path)
            Me.Save(path, saveOptions)
        End Using 'saveOptions
    End Sub

    ''' <summary>
    ''' Saves a document to a path.
    ''' </summary>
    ''' <param name="path">The path where to save a document.</param>
    ''' <param name="mimeType">The mime type (to save with).</param>
    ''' <remarks>Deprecated.</remarks>
    Public Sub Save(path As String, mimeType As String)
        Using saveOptions As Saving.ISaveOptions = Me.CreateSaveOptionsByMimeType(mimeType)
            Me.Save(path, saveOptions)
        End Using 'saveOptions
    End Sub

    ''' <summary>
    ''' Saves a document to a path.
    ''' </summary>
    ''' <param name="path">The path where to save a document.</param>
    ''' <param name="saveOptions">The <see cref="Saving.ISaveOptions"/> to save with.</param>
    ''' <remarks>Deprecated.</remarks>
    Public MustOverride Sub Save(path As String, saveOptions As Saving.ISaveOptions) Implements IDocument.Save

    ''' <summary>
    ''' Saves a document to a stream.
    ''' </summary>
    ''' <param name="stream">The stream where to save a document.</param>
    ''' <remarks>Deprecated.</remarks>
    Public Overridable Sub Save(stream As System.IO.Stream) Implements IDocument.Save
        ' The current mime type is passed as the second argument, so the type the document was
        ' loaded with is the one offered for the stream.
        Me.Save(stream, IO.Stream.GetMimeType(stream, Me.CurrentMimeType))
    End Sub

    ''' <summary>
    ''' Saves a document to a stream.
    ''' </summary>
    ''' <param name="stream">The stream where to save a document.</param>
    ''' <param name="mimeType">The mime type (to save with).</param>
    ''' <remarks>Deprecated.</remarks>
    Public Sub Save(stream As System.IO.Stream, mimeType As String)
        Using saveOptions As Saving.ISaveOptions = Me.CreateSaveOptionsByMimeType(mimeType)
            Me.Save(stream, saveOptions)
        End Using 'saveOptions
    End Sub

    ''' <summary>
    ''' Saves a document to a stream.
    ''' </summary>
    ''' <param name="stream">The stream where to save a document.</param>
    ''' <param name="saveOptions">The <see cref="Saving.ISaveOptions"/> to save with.</param>
    ''' <remarks>Deprecated.</remarks>
    Public MustOverride Sub Save(stream As System.IO.Stream, saveOptions As Saving.ISaveOptions) Implements IDocument.Save

    ''' <summary>
    ''' Saves a document to a file-object.
    ''' </summary>
    ''' <param name="file">A file-like object where the document should be saved to.</param>
    ''' <param name="saveOptions">The <see cref="Saving.ISaveOptions"/> to save with.</param>
    Private Sub Save(file As IO.IFile, saveOptions As Saving.ISaveOptions) Implements Saving.IDocumentSaver.Save
        ' A stream takes precedence over a path when the file carries both.
        If file.Stream IsNot Nothing Then
            Me.Save(file.Stream, saveOptions)
        ElseIf Not String.IsNullOrEmpty(file.Path) Then
            Me.Save(file.Path, saveOptions)
        Else
            Throw New IO.InsufficientFileException(file)
        End If
    End Sub

    ''' <summary>
    ''' Saves the document through the given save callback.
    ''' </summary>
    ''' <param name="saveOptions">Save options.</param>
    ''' <param name="saveCallback">Save procedure.</param>
    Protected Sub Save(saveOptions As Saving.ISaveOptions, saveCallback As Action(Of Saving.ISaveOptions))
        ' Saving requires a loaded document. This check runs before any options are verified or
        ' disposed.
        If Me.Document Is Nothing Then _
            Throw New InvalidOperationException("Document object is not initialized!")

        Dim requiresDisposing As Boolean
        Dim convertedSaveOptions As Saving.ISaveOptions = Nothing
        Try
            convertedSaveOptions = Me.VerifySaveOptions(saveOptions)
            ' Only options produced by VerifySaveOptions are disposed. Caller options are left
            ' alone.
            requiresDisposing = saveOptions IsNot convertedSaveOptions

            saveCallback.Invoke(convertedSaveOptions)
        Catch x As SystemException
            Throw
        Catch ax As ApplicationException
            Throw
        Catch ex As Exception
            Throw
        Finally
            If requiresDisposing AndAlso (convertedSaveOptions IsNot Nothing) Then convertedSaveOptions.Dispose()
        End Try
    End Sub

    Protected Overridable Function VerifySaveOptions(saveOptions As Saving.ISaveOptions) As Saving.ISaveOptions
        ' The given options are used unchanged when there is no handler or verifier, or when the
        ' verifier returns Nothing.
        Return If(Me.SaveOptionsHandler?.SaveOptionsVerifier?.Verify(saveOptions), saveOptions)
    End Function

    Protected Overridable Function CreateSaveOptionsByMimeType(mimeType As String) As Saving.ISaveOptions
        ' An empty or missing mime type means saving in the original format. For example,
        ' Save(path) on an unrecognised extension after a load with no known type ends here.
        If String.IsNullOrEmpty(mimeType) Then
            Return Saving.SaveOptions.Original
        End If

        ' This yields Nothing when no handler or factory is set.
        Return Me.SaveOptionsHandler?.SaveOptionsFactory?.Create(mimeType)
    End Function

    Protected Overridable Function CreateSaveOptionsByPath(path As String) As Saving.ISaveOptions
        Dim mimeType As String = Types.GetMimeTypeByFileName(path, False)

        ' When the file name only yields the default type, the document keeps the type it was
        ' loaded with. If nothing was loaded, CurrentMimeType is Nothing and the next call picks
        ' Original.
        If MimeTypes.IsDefault(mimeType) Then
            mimeType = Me.CurrentMimeType
        End If

        Return Me.CreateSaveOptionsByMimeType(mimeType)
    End Function

    ''' <summary>
    ''' Closes the current document.
    ''' </summary>
    Public Overridable Sub Close() Implements IDocument.Close
        ' The mime type is cleared first so that saves after Close no longer fall back to the old
        ' type.
        Me.SetCurrentMimeType(Nothing)

        Me.SetDocument(Nothing)
        Me.SetMetadata(Nothing)
        ' Passing Nothing disposes and clears the current attachments through SetAttachments.
        Me.SetAttachments(Nothing)
        Me.SetIsEncrypted(False)
    End Sub

    Private _TextExtractionHandler As Handlers.ITextExtractionHandler

    Public ReadOnly Property TextExtractionHandler As Handlers.ITextExtractionHandler Implements IDocument.TextExtractionHandler
        Get
            Return Me._TextExtractionHandler
        End Get
    End Property

    Protected Sub SetTextExtractionHandler(textExtractionHandler As Handlers.ITextExtractionHandler)
        Me._TextExtractionHandler = textExtractionHandler
    End Sub

    ''' <summary>
    ''' Gets document content (text).
    ''' </summary>
    ''' <returns>The document content.</returns>
    ''' <remarks>Deprecated.</remarks>
    <Obsolete("2022-02-24 jdo: Use TextExtractionHandler instead!")>
    Public Overridable Function GetContent() As String Implements IDocument.GetContent
        ' This returns an empty string when no text extraction handler is set.
        Return If(Me.TextExtractionHandler?.ExtractText(New Handlers.TextExtractionOptions(Pages.Total)),
                  String.Empty)
    End Function

    '''<summary>
    ''' Gets a document content (text) in a given range.
    '''</summary>
    '''<returns>Content of the document.</returns>
    '''<remarks>Deprecated.</remarks>
    <Obsolete("2022-02-24 jdo: Use TextExtractionHandler instead!")>
    Public Overridable Function GetContent(range As IRange) As String Implements IDocument.GetContent
        Return If(Me.TextExtractionHandler?.ExtractText(New Handlers.TextExtractionOptions(range)),
                  String.Empty)
    End Function

    ''' <summary>
    ''' Document loader.
    ''' </summary>
    Private _DocumentLoader As IDocumentLoader(Of TDocumentLoaderLoadOptions, TDocument)

    Protected Property DocumentLoader As IDocumentLoader(Of TDocumentLoaderLoadOptions, TDocument)
        Get
            Return Me._DocumentLoader
        End Get
        Set(value As IDocumentLoader(Of TDocumentLoaderLoadOptions, TDocument))
            Me._DocumentLoader = value
        End Set
    End Property

    ''' <summary>
    ''' Creates a document loader.
    ''' </summary>
    ''' <returns>The created document loader.</returns>
    ''' <remarks>
    ''' Has to be overriden by the implemented document. Override the creation procedure of the used document loader.
    ''' </remarks>
    Protected Overridable Function CreateDocumentLoader() As IDocumentLoader(Of TDocumentLoaderLoadOptions,
                                                                                TDocument)
        ' The default loader routes both load paths back into LoadDocument, and LoadDocument calls
        ' DocumentLoader again. A derived class has to override the LoadDocument pair or
        ' CreateDocumentLoader, otherwise loading recurses without end.
        Return New DelegateDocumentLoader(Of TDocumentLoaderLoadOptions,
                                             TDocument)(AddressOf Me.LoadDocument, AddressOf Me.LoadDocument)
    End Function

    Protected Overridable Function LoadDocument(path As String, loadOptions As TDocumentLoaderLoadOptions) As TDocument
        Return Me.DocumentLoader.LoadDocument(path, loadOptions)
    End Function

    Protected Overridable Function LoadDocument(stream As System.IO.Stream, loadOptions As TDocumentLoaderLoadOptions) _
    As TDocument
        Return Me.DocumentLoader.LoadDocument(stream, loadOptions)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(path As String) As Tasks.Task Implements IDocument.LoadAsync
        Await Me.LoadAsync(path, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(path As String, cancellationToken As CancellationToken) As Tasks.Task _
    Implements IDocument.LoadAsync
        ' The options are disposed only after the awaited load has finished.
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByPath(path)
            Await Me.LoadAsync(path, loadOptions, cancellationToken)
        End Using 'loadOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(path As String, mimeType As String) As Tasks.Task
        Await Me.LoadAsync(path, mimeType, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(path As String, mimeType As String, cancellationToken As CancellationToken) _
    As Tasks.Task Implements IDocument.LoadAsync
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByMimeType(mimeType)
            Await Me.LoadAsync(path, loadOptions, cancellationToken)
        End Using 'loadOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(path As String, loadOptions As ILoadOptions) As Tasks.Task
        Await Me.LoadAsync(path, loadOptions, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Overridable Async Function LoadAsync(path As String,
                                                loadOptions As ILoadOptions,
                                                cancellationToken As CancellationToken) As Tasks.Task _
    Implements IDocument.LoadAsync
        Await Me.LoadAsync(loadOptions,
                           Async Function(convertedLoadOptions)
                               ' The token goes to the loader as well as to the cancellation check
                               ' after loading.
                               Return Await Me.DocumentLoader.LoadDocumentAsync(path, convertedLoadOptions, cancellationToken)
                           End Function, cancellationToken)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(stream As System.IO.Stream) As Tasks.Task Implements IDocument.LoadAsync
        Await Me.LoadAsync(stream, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(stream As System.IO.Stream, cancellationToken As CancellationToken) As Tasks.Task _
    Implements IDocument.LoadAsync
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByStream(stream)
            Await Me.LoadAsync(stream, loadOptions, cancellationToken)
        End Using 'loadOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(stream As System.IO.Stream, mimeType As String) As Tasks.Task
        Await Me.LoadAsync(stream, mimeType, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(stream As System.IO.Stream, mimeType As String, cancellationToken As CancellationToken) _
    As Tasks.Task Implements IDocument.LoadAsync
        Using loadOptions As ILoadOptions = Me.CreateLoadOptionsByMimeType(mimeType)
            Await Me.LoadAsync(stream, loadOptions, cancellationToken)
        End Using 'loadOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(stream As System.IO.Stream, loadOptions As ILoadOptions) As Tasks.Task
        Await Me.LoadAsync(stream, loadOptions, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Overridable Async Function LoadAsync(stream As System.IO.Stream,
                                                loadOptions As ILoadOptions,
                                                cancellationToken As CancellationToken) As Tasks.Task _
    Implements IDocument.LoadAsync
        Await Me.LoadAsync(loadOptions,
                           Async Function(convertedLoadOptions)
                               ' The token goes to the loader as well as to the cancellation check
                               ' after loading.
                               Return Await Me.DocumentLoader.LoadDocumentAsync(stream, convertedLoadOptions, cancellationToken)
                           End Function, cancellationToken)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(file As IO.IFile) As Tasks.Task Implements IDocument.LoadAsync
        Await Me.LoadAsync(file, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function LoadAsync(file As IO.IFile, cancellationToken As CancellationToken) As Tasks.Task _
    Implements IDocument.LoadAsync
        ' A stream takes precedence over a path when the file carries both.
        If file.Stream IsNot Nothing Then
            Await Me.LoadAsync(file.Stream, file.MimeType, cancellationToken)
        ElseIf Not String.IsNullOrEmpty(file.Path) Then
            Await Me.LoadAsync(file.Path, file.MimeType, cancellationToken)
        Else
            Throw New IO.InsufficientFileException(file)
        End If
    End Function

    ''' <inheritdoc/>
    Protected Async Function LoadAsync(loadOptions As ILoadOptions,
                                       loadCallback _
                                           As Func(Of TDocumentLoaderLoadOptions,
                                                      Tasks.Task(Of TDocument)), cancellationToken _
                                           As CancellationToken) As Tasks.Task
        Dim requiresDisposing As Boolean
        Dim convertedLoadOptions As IConvertableLoadOptions(Of TDocumentLoaderLoadOptions) = Nothing

        Try
            convertedLoadOptions = VerifyLoadOptions(loadOptions)
            ' Only options produced by VerifyLoadOptions are owned here. The caller's own options
            ' stay undisposed.
            requiresDisposing = loadOptions IsNot convertedLoadOptions

            Me.PreLoad(convertedLoadOptions)

            Dim documentLoaderLoadOptions As TDocumentLoaderLoadOptions = convertedLoadOptions.Convert

            Dim document As TDocument = Await loadCallback.Invoke(documentLoaderLoadOptions)

            ' Cancellation is checked only after the loader has finished. A document that loaded
            ' fully is still discarded if the token fired meanwhile, and the task then completes
            ' without an exception and without changing the current document.
            If Not cancellationToken.IsCancellationRequested Then
                Me.SetDocument(document)
                Me.PostLoad(convertedLoadOptions)
            Else
                ' The discarded document is disposed here because it is never handed to
                ' SetDocument.
                Disposable.TryDispose(document)
            End If
        Finally
            ' This runs after the awaited load has completed, so the converted options outlive the
            ' loader call.
            If requiresDisposing AndAlso (convertedLoadOptions IsNot Nothing) Then convertedLoadOptions.Dispose()
        End Try
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(path As String) As Task Implements IDocument.SaveAsync
        Await Me.SaveAsync(path, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(path As String, cancellationToken As CancellationToken) As Task _
    Implements IDocument.SaveAsync
        Using saveOptions As Saving.ISaveOptions = Me.CreateSaveOptionsByPath(path)
            Await Me.SaveAsync(path, saveOptions, cancellationToken)
        End Using 'saveOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(path As String, mimeType As String) As Task
        Await Me.SaveAsync(path, mimeType, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(path As String, mimeType As String, cancellationToken As CancellationToken) As Task
        Using saveOptions As Saving.ISaveOptions = Me.CreateSaveOptionsByMimeType(mimeType)
            Await Me.SaveAsync(path, saveOptions, cancellationToken)
        End Using 'saveOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(path As String, saveOptions As Saving.ISaveOptions) As Task
        Await Me.SaveAsync(path, saveOptions, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Overridable Async Function SaveAsync(path As String,
                                                saveOptions As Saving.ISaveOptions,
                                                cancellationToken As CancellationToken) As Task Implements IDocument.SaveAsync
        ' The synchronous Save runs through RunAsync. The Save overloads themselves never read the
        ' token.
        Await Threading.Thread.RunAsync(Of String, Saving.ISaveOptions)(AddressOf Me.Save, path, saveOptions, cancellationToken)
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(stream As System.IO.Stream) As Task Implements IDocument.SaveAsync
        Await Me.SaveAsync(stream, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(stream As System.IO.Stream, cancellationToken As CancellationToken) As Task _
    Implements IDocument.SaveAsync
        ' Same mime type choice as the synchronous Save(stream).
        Await Me.SaveAsync(stream, IO.Stream.GetMimeType(stream, Me.CurrentMimeType), cancellationToken)
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(stream As System.IO.Stream, mimeType As String) As Task
        Await Me.SaveAsync(stream, mimeType, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(stream As System.IO.Stream, mimeType As String, cancellationToken As CancellationToken) _
    As Task
        Using saveOptions As Saving.ISaveOptions = Me.CreateSaveOptionsByMimeType(mimeType)
            Await Me.SaveAsync(stream, saveOptions, cancellationToken)
        End Using 'saveOptions
    End Function

    ''' <inheritdoc/>
    Public Async Function SaveAsync(stream As System.IO.Stream, saveOptions As Saving.ISaveOptions) As Task
        Await Me.SaveAsync(stream, saveOptions, CancellationToken.None)
    End Function

    ''' <inheritdoc/>
    Public Overridable Async Function SaveAsync(stream As System.IO.Stream,
                                                saveOptions As Saving.ISaveOptions,
                                                cancellationToken As CancellationToken) As Task Implements IDocument.SaveAsync
        ' The synchronous Save runs through RunAsync. The Save overloads themselves never read the
        ' token.
        Await Threading.Thread.RunAsync(Of System.IO.Stream, Saving.ISaveOptions)(AddressOf Me.Save, stream, saveOptions,
                                                                                  cancellationToken)
    End Function

    ''' <inheritdoc/>
    Private Async Function SaveAsync(file As IO.IFile,
                                     saveOptions As Saving.ISaveOptions,
                                     cancellationToken As CancellationToken) As Task _
    Implements Saving.IDocumentSaver.SaveAsync
        ' A stream takes precedence over a path when the file carries both.
        If file.Stream IsNot Nothing Then
            Await Me.SaveAsync(file.Stream, saveOptions, cancellationToken)
        ElseIf Not String.IsNullOrEmpty(file.Path) Then
            Await Me.SaveAsync(file.Path, saveOptions, cancellationToken)
        Else
            Throw New IO.InsufficientFileException(file)
        End If
    End Function

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Close runs only on the first call with disposing True. Later calls do nothing.
        If Not disposedValue Then
            If disposing Then
                Me.Close()
            End If
        End If
        ' The flag is set even when disposing is False, so a later Dispose(True) no longer calls
        ' Close.
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub

End Class
