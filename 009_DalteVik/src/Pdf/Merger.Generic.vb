' Merges the items of this collection into a single PDF. Every public Merge checks for disposal
' first, then pre-processes each item: it loads the item as a PDF, may add a root bookmark, and
' saves the result to a temporary file stored on the item as ProcessedFile. When an item fails,
' MergeItemErrorHandler decides what happens. A handled failure drops that item from the merge,
' while an unhandled one sets HasErrors and stops the run. The processed files are then loaded,
' their open actions cleared, and concatenated by a PdfFileEditor that CreatePdfFileEditor builds
' fresh for each merge. Separate helpers turn document attachments, including the entries of
' compressed archives, into bookmarked PDF files.
Imports MELVANIA.Core.Collections
Imports MELVANIA.Documents
Imports MELVANIA.Documents.DocumentMappingsExtensions
Imports MELVANIA.Documents.IFileFactoryExtensions
Imports System.IO.Compression

Namespace Pdf
  Partial Public Class Merger(Of T As MergerItem)
    Inherits MELVANIA.IO.FileCollection(Of T)

    ''' <summary>
    ''' A shared constructor runs once for each constructed generic type, before its first use, so
    ''' the PDF license is set before any merger of that type does work.
    ''' </summary>
    Shared Sub New()
      License.SetLicense(License.LicenseType.PDF)
    End Sub

#Region " Dispose "

    ''' <summary>
    ''' This is True only when the parameterless constructor created the save options itself.
    ''' Dispose therefore releases only options this instance owns and leaves caller-supplied
    ''' options alone.
    ''' </summary>
    Private ReadOnly _disposeSaveOptions As Boolean

    Protected Overrides Sub Dispose(disposing As Boolean)
      MyBase.Dispose(disposing)

      ' Owned save options are released only on an explicit Dispose, not from a finalizer path.
      If disposing AndAlso _disposeSaveOptions Then
        MELVANIA.Core.Disposable.DisposeAndReset(Me.SaveOptions)
      End If
    End Sub

#End Region

#Region " Constructors "

    ''' <summary>
    ''' The flag is set after chaining because the chained constructor does not know who created the
    ''' options. It can still be assigned here because ReadOnly fields are writable in constructors.
    ''' </summary>
    Protected Sub New()
      Me.New(saveOptions:=New DalteVik.Saving.PdfSaveOptions())
      _disposeSaveOptions = True
    End Sub

    ''' <summary>
    ''' CopyOutlines starts as True and a default error handler is installed. Both can be replaced
    ''' through their properties before merging.
    ''' </summary>
    Protected Sub New(saveOptions As MELVANIA.Documents.Saving.IPdfSaveOptions)
      Me.CopyOutlines = True
      MergeItemErrorHandler = New MergeItemErrorHandler(Of T)
      Me.SaveOptions = saveOptions
    End Sub

#End Region

    ''' <summary>
    ''' A new editor is built on every call and reads CopyOutlines at that moment, so a change
    ''' between merges takes effect. Corrupted inputs are skipped rather than failing the
    ''' concatenation, and KeepFieldsUnique stops form fields from different sources from colliding
    ''' by name.
    ''' </summary>
    Protected Overridable Function CreatePdfFileEditor() As Aspose.Pdf.Facades.PdfFileEditor
      Return New Aspose.Pdf.Facades.PdfFileEditor() With {.CorruptedFileAction = Aspose.Pdf.Facades.PdfFileEditor.ConcatenateCorruptedFileAction.ConcatenateIgnoringCorrupted,
                                                          .KeepFieldsUnique = True,
                                                          .CopyOutlines = Me.CopyOutlines}
    End Function

#Region " Properties "

#Region " SaveOptions "

    Private _SaveOptions As MELVANIA.Documents.Saving.IPdfSaveOptions

    Public Property SaveOptions As MELVANIA.Documents.Saving.IPdfSaveOptions
      Get
        Return _SaveOptions
      End Get
      Set(value As MELVANIA.Documents.Saving.IPdfSaveOptions)
        _SaveOptions = value
      End Set
    End Property

#End Region

#Region " CopyOutlines "

    Private _CopyOutlines As Boolean

    Public Property CopyOutlines As Boolean
      Get
        Return _CopyOutlines
      End Get
      Set(value As Boolean)
        _CopyOutlines = value
      End Set
    End Property

#End Region

#Region " MergeItemErrorHandler "

    Private _MergeItemErrorHandler As IMergeItemErrorHandler(Of T)

    Public Property MergeItemErrorHandler As IMergeItemErrorHandler(Of T)
      Get
        Return _MergeItemErrorHandler
      End Get
      Set(value As IMergeItemErrorHandler(Of T))
        _MergeItemErrorHandler = value
      End Set
    End Property

#End Region

#Region " HasErrors "

    ''' <summary>
    ''' Set to True when an item error goes unhandled during pre-processing. A merge to a file or
    ''' stream recomputes it afterwards.
    ''' </summary>
    Private _HasErrors As Boolean

    Public ReadOnly Property HasErrors As Boolean
      Get
        Return _HasErrors
      End Get
    End Property

#End Region

#End Region

#Region " Methods "

    ''' <summary>
    ''' An empty collection returns before anything is passed to Invoker.
    ''' </summary>
    Private Sub PreProcess()
      If Me.Count = 0 Then Return
      Invoker.Invoke(AddressOf PreProcessCore)
    End Sub

    ''' <summary>
    ''' Items are processed in collection order. The nested Using blocks dispose the loaded document
    ''' before the PDF item it was built from. Any earlier ProcessedFile is replaced by
    ''' CreateAndSaveProcessedFile.
    ''' </summary>
    Private Sub PreProcessCore()
      For Each item As T In Me
        Try
          Using pdf = GetOrCreatePdfItem(item)
            Using pdfDocument As New Document(pdf.Item)
              ProcessItem(item, pdfDocument)

              CreateAndSaveProcessedFile(item, pdfDocument)
            End Using
          End Using
        Catch ex As Exception
          ' With no handler, or a handler that returns False, HasErrors is set and the exception
          ' is rethrown with its original stack. Later items stay unprocessed, and earlier items
          ' keep their processed files.
          If MergeItemErrorHandler Is Nothing OrElse Not MergeItemErrorHandler.HandleError(item, ex) Then
            _HasErrors = True
            Throw
          End If

          ' After a handled error the item's processed file is disposed and reset.
          ' GetProcessedItems then skips the item, and MergeCore counts it as missing.
          MELVANIA.Core.Disposable.DisposeAndReset(item.ProcessedFile)
        End Try
      Next
    End Sub

#Region " PrepareAttachments "

    ''' <summary>
    ''' Loads the item and collects the PDF files produced from each of its attachments; null
    ''' results are skipped. The caller owns the returned disposable collection.
    ''' </summary>
    Private Function GetConvertedAttachments(item As T) As MELVANIA.Core.Collections.DisposableCollection(Of MELVANIA.IO.IFile)
      Dim files As New MELVANIA.Core.Collections.DisposableCollection(Of MELVANIA.IO.IFile)

      Using doc = DalteVik.Document.LoadDocument(item)
        If doc.Attachments IsNot Nothing Then
          For Each attachment In doc.Attachments
            MELVANIA.Core.Collections.Collection.AddRangeIfNotNull(files, ProcessAttachment(attachment))
          Next
        End If
      End Using

      Return files
    End Function

    ''' <summary>
    ''' Unsupported MIME types yield Nothing. Compressed attachments are expanded entry by entry,
    ''' other non-PDF attachments are converted from a file reference, and PDFs are copied as they
    ''' are. Every resulting file then gets a bookmark named after the attachment.
    ''' </summary>
    Private Function ProcessAttachment(attachment As MELVANIA.Documents.IAttachment) As IEnumerable(Of MELVANIA.IO.IFile)
      ' falls archive, entpacken & löschen.
      ' alle loadbaren dokumente in pdf konvertieren und das quelldokument löschen

      If DalteVik.Document.DocumentMappings.IsSupported(attachment.MimeType) = False Then Return Nothing

      Dim files As New List(Of MELVANIA.IO.IFile)

      If MELVANIA.Documents.Mapping.FileTypes.MimeTypes.IsCompressed(attachment.MimeType) Then
        files.AddRange(ProcessZipArchiveAttachment(attachment))
      ElseIf MELVANIA.Documents.Mapping.FileTypes.MimeTypes.IsPortableDocumentFormat(attachment.MimeType) = False Then
        Using tmp = IFileFactoryExtensions.Create(New MELVANIA.IO.FileReferenceFactory(), attachment)
          files.Add(ConvertItem(tmp))
        End Using
      Else
        files.Add(New MELVANIA.IO.FileFactory().Create(attachment))
      End If

      If files IsNot Nothing Then
        For Each pdf As MELVANIA.IO.IFile In files
          ProcessAttachment(pdf, attachment.Name)
        Next
      End If

      Return files
    End Function

    ''' <summary>
    ''' PDF entries are kept as extracted. Every other entry is converted, and its extracted
    ''' temporary file is then released. Each resulting file is bookmarked with the entry's own
    ''' name.
    ''' </summary>
    Private Function ProcessZipArchiveAttachment(attachment As MELVANIA.Documents.IAttachment) As IEnumerable(Of MELVANIA.IO.IFile)
      Dim files As New List(Of MELVANIA.IO.IFile)

      Using zip = MELVANIA.IO.ZipArchiveFactory.Read(attachment.Stream)
        For Each entry In zip.Entries
          Dim convert = True

          Dim tmp = zip.GetFile(entry)
          Dim pdf As MELVANIA.IO.IFile

          Try
            convert = Not MELVANIA.Documents.Mapping.FileTypes.MimeTypes.IsPortableDocumentFormat(tmp.MimeType)

            If convert Then
              pdf = ConvertItem(tmp)
            Else
              pdf = tmp
            End If

          Finally
            ' An extracted PDF is not disposed because that same object is returned. If conversion
            ' throws, the extracted file is still released and the exception leaves the loop.
            If convert AndAlso tmp Is Nothing = False Then
              tmp.Dispose() ' zip datei
            End If
          End Try

          ProcessAttachment(pdf, entry.Name)

          files.Add(pdf)
        Next
      End Using

      Return files
    End Function

    ''' <summary>
    ''' Loads the file, optionally adds a root bookmark built from the resource prefix format and
    ''' the given name, and saves the document back over the same file.
    ''' </summary>
    Private Sub ProcessAttachment(pdfFile As MELVANIA.IO.IFile, name As String)
      Using pdf As New Document()
        pdf.Load(pdfFile)

        If Me.CopyOutlines Then
          pdf.Outlines.CreateRootBookmarkCore(String.Format(My.Resources.Resources.strAttachmentPrefix, name))
        End If

        DocumentBase.Save(pdf.GetInternalAsposeDocument, pdfFile)
      End Using
    End Sub

#End Region

    ''' <summary>
    ''' TryLoadDocument returns Nothing for content it cannot load, which is reported as
    ''' FileLoadNotSupportedException. The output file is sized from the source stream length, or 0
    ''' when the item or its stream is Nothing.
    ''' </summary>
    Protected Overridable Function ConvertItem(item As MELVANIA.IO.IFile) As MELVANIA.IO.IFile
      Using doc = DalteVik.Document.TryLoadDocument(item)

        If doc Is Nothing Then
          Throw New FileLoadNotSupportedException(item)
        End If

        Dim pdf = MELVANIA.IO.FileFactory.CreateByFileLength((item?.Stream?.Length).GetValueOrDefault, "application/pdf")

        DalteVik.Document.Save(doc, pdf, Me.SaveOptions)
        Return pdf
      End Using
    End Function

    ''' <summary>
    ''' A bookmark is added only when more than one item is merged, so a single-item merge keeps its
    ''' outline as it is.
    ''' </summary>
    Protected Overridable Sub ProcessItem(item As T, pdf As Document)
      If Me.CopyOutlines AndAlso Me.Count > 1 Then
        pdf.Outlines.CreateRootBookmarkCore(GetBookmarkTitle(item, pdf))
      End If
    End Sub

    ''' <summary>
    ''' The title comes from the item's BookmarkTitle, then the PDF metadata title, then the file
    ''' name. For example, blank titles and a path ending in report.docx give "report".
    ''' </summary>
    Private Function GetBookmarkTitle(item As T, pdf As MELVANIA.Documents.IDocument) As String
      If Not String.IsNullOrWhiteSpace(item.BookmarkTitle) Then
        Return item.BookmarkTitle
      ElseIf Not String.IsNullOrWhiteSpace(pdf.Metadata.Title) Then
        Return pdf.Metadata.Title
      Else
        Return IO.Path.GetFileNameWithoutExtension(MELVANIA.IO.File.GetPath(item))
      End If
    End Function

#Region " Create Items to merge"

    ''' <summary>
    ''' T must have a public constructor taking (path, mimeType); otherwise Activator.CreateInstance
    ''' throws.
    ''' </summary>
    Protected Overrides Function CreateFile(path As String, mimeType As String) As T
      Return CTypeDynamic(Of T)(Activator.CreateInstance(GetType(T), path, mimeType))
    End Function

    Protected Overrides Function CreateFile(stream As System.IO.Stream, mimeType As String) As T
      Return CTypeDynamic(Of T)(Activator.CreateInstance(GetType(T), stream, mimeType))
    End Function

#End Region

#Region " Merge Streams "

    ''' <summary>
    ''' The target file is created or truncated first. On any failure the partial file is deleted.
    ''' If deletion succeeds the original exception is rethrown, and if it fails both exceptions are
    ''' wrapped in an AggregateException.
    ''' </summary>
    Public Sub Merge(path As String)
      ThrowIfObjectDisposed()

      Try
        Using stream = IO.File.Create(path)
          MergeCore(stream)
        End Using
      Catch ex As Exception
        Dim deleteException As Exception = Nothing

        If MELVANIA.IO.File.TryDelete(path, deleteException) Then Throw

        Throw New AggregateException(ex.Message, ex, deleteException)
      End Try
    End Sub

    Public Sub Merge(stream As System.IO.Stream)
      ThrowIfObjectDisposed()

      Invoker.Invoke(Sub() MergeCore(stream))
    End Sub

    ''' <summary>
    ''' Wraps the caller's stream so that it can be handled as an IFile by the file-based MergeCore.
    ''' </summary>
    Private Sub MergeCore(stream As System.IO.Stream)
      Using tmp As New MELVANIA.IO.UnboundMemoryStream(stream)
        MergeCore(DirectCast(tmp, MELVANIA.IO.IFile))
      End Using
    End Sub

#End Region

#Region " Merge Files "

    Public Sub Merge([file] As MELVANIA.IO.IFile)
      ThrowIfObjectDisposed()
      Invoker.Invoke(Sub() MergeCore([file]))
    End Sub

    ''' <summary>
    ''' HasErrors compares processed files with items. For example, 5 items with one handled failure
    ''' leave 4 files, so HasErrors becomes True. The deferred query runs again for this count.
    ''' </summary>
    Protected Sub MergeCore([file] As MELVANIA.IO.IFile)
      PreProcess()

      Dim files = GetProcessedItems()
      Using pdf = Merge(files)
        If pdf IsNot Nothing Then
          DocumentBase.Save(pdf.GetInternalAsposeDocument, [file])
        End If
      End Using

      _HasErrors = (files.Count <> Me.Count)
    End Sub

#End Region

#Region " Merge DocumentBase "

    ''' <summary>
    ''' The caller owns the returned document. This path calls PreProcessCore directly and does not
    ''' recompute HasErrors from the item count.
    ''' </summary>
    Public Function Merge() As Document
      ThrowIfObjectDisposed()

      Return Invoker.Invoke(Function()
                              PreProcessCore()

                              Return Merge(GetProcessedItems())
                            End Function)
    End Function

    ''' <summary>
    ''' Concatenates the raw streams into a new PDF sized from their total length. If the
    ''' concatenation reports failure, LastException is thrown when present; otherwise the output
    ''' file is returned anyway.
    ''' </summary>
    Private Function MergeFiles(files As IEnumerable(Of MELVANIA.IO.IFile)) As MELVANIA.IO.IFile
      Dim mdf = MELVANIA.IO.FileFactory.CreateByFileLength(MELVANIA.IO.File.GetFileSize(files), "application/pdf")
      Dim editor = CreatePdfFileEditor()

      If editor.Concatenate(files.Select(Function(x) MELVANIA.IO.File.GetStream(x)).ToArray, mdf.Stream) = False Then
        If editor.LastException IsNot Nothing Then
          Throw editor.LastException
        End If
      End If

      Return mdf
    End Function

    Protected Overridable Function Merge(files As IEnumerable(Of MELVANIA.IO.IFile)) As Document
      Return DocumentBase.Owning(New Document(MergeCore(files)))
    End Function

    ''' <summary>
    ''' OpenAction is cleared on each source so the merged result does not inherit a source's action
    ''' on opening. Sources are added in enumeration order.
    ''' </summary>
    Private Function MergeCore(files As IEnumerable(Of MELVANIA.IO.IFile)) As Aspose.Pdf.Document
      Dim docs As New List(Of Aspose.Pdf.Document)

      For Each file In files
        Dim temp = DocumentFactory.Load(file)

        temp.OpenAction = Nothing

        docs.Add(temp)
      Next

      Return Invoker.Invoke(Of List(Of Aspose.Pdf.Document), Aspose.Pdf.Document)(AddressOf MergeCore, docs)
    End Function

    ''' <summary>
    ''' When Concatenate returns False without a LastException, the new document is returned just as
    ''' on success.
    ''' </summary>
    Private Function MergeCore(documents As IEnumerable(Of Aspose.Pdf.Document)) As Aspose.Pdf.Document
      Dim pdf As New Aspose.Pdf.Document()
      Dim editor = CreatePdfFileEditor()

      If editor.Concatenate(documents.ToArray, pdf) Then
        Return pdf
      Else
        If editor.LastException IsNot Nothing Then
          Throw editor.LastException
        End If
      End If

      Return pdf
    End Function

#End Region

    Protected Overridable Function GetErrorMessage(item As T, ex As Exception) As String
      Return item.GetErrorMessage(ex)
    End Function

    ''' <summary>
    ''' This is a deferred query, so it is re-evaluated on each enumeration, in collection order,
    ''' and includes only items whose ProcessedFile is set.
    ''' </summary>
    Private Function GetProcessedItems() As IEnumerable(Of MELVANIA.IO.IFile)
      Return From x As T In Me
             Where x.ProcessedFile IsNot Nothing
             Select x.ProcessedFile
    End Function

#Region " Items "

    ''' <summary>
    ''' The default creates a temporary PDF file. Overrides can choose a different location for
    ''' processed items.
    ''' </summary>
    Protected Overridable Function CreateProcessedFile() As MELVANIA.IO.IFile
      Return MELVANIA.IO.TemporaryFileFactory.CreateByMimeType("application/pdf")
    End Function

    ''' <summary>
    ''' The previous processed file is disposed before it is replaced, so pre-processing the same
    ''' item again does not keep the old file open.
    ''' </summary>
    Private Sub CreateAndSaveProcessedFile(item As T, pdf As Document)
      If item Is Nothing = False AndAlso item.ProcessedFile Is Nothing = False Then
        item.ProcessedFile.Dispose
      End If

      item.ProcessedFile = CreateProcessedFile()
      SaveProcessedFile(item, pdf)
    End Sub

    ''' <summary>
    ''' A stream takes precedence over a path. If the file has neither, nothing is written and the
    ''' processed file stays empty.
    ''' </summary>
    Protected Overridable Sub SaveProcessedFile(item As T, pdf As Document)
      If item.ProcessedFile.Stream IsNot Nothing Then
        pdf.GetInternalAsposeDocument.Save(item.ProcessedFile.Stream)
      ElseIf Not String.IsNullOrWhiteSpace(item.ProcessedFile.Path) Then
        pdf.GetInternalAsposeDocument.Save(item.ProcessedFile.Path)
      End If
    End Sub

#End Region

#End Region
  End Class
End Namespace
