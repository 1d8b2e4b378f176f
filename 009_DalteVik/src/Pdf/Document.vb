' Wraps a PDF held by the Aspose.Pdf library and adds operations for optimizing, text detection,
' OCR, image import, JPEG rendering, page extraction, blank-page checks, stationery and portfolio
' (package) access. Instance members work on the library document that the base class exposes as
' MyBase.Document. SetDocument installs that document and builds the outline collection, the OCR
' result handler and a lazily created stationery handler from it, and Close releases them again
' before the base close. Shared overloads taking a path or stream load a temporary library
' document, forward to an overload that takes the library document, and dispose it afterwards.
Imports Aspose.Pdf
Imports MELVANIA.Core
Imports MELVANIA.Core.Imaging
Imports MELVANIA.Documents.Handlers
Imports MELVANIA.Documents.OCR
Imports MELVANIA.Documents.OCR.Handlers
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.Documents.Stationeries.IStationeryHandlerExtensions
Imports MELVANIA.Documents.Web
Imports MELVANIA.Documents.Web.Atlanta
Imports MELVANIA.IO
Imports MELVANIA.Threading
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Threading
Imports LicenseSetter = DalteVik.License
Imports PdfFactory = DalteVik.Pdf.DocumentFactory
Imports OutlineCollection = DalteVik.Pdf.Outlines.OutlineCollection

Namespace Pdf

    ''' <summary>
    ''' Implements page extraction and OCR handler access on top of DocumentBase. The helper objects
    ''' tied to the loaded library document are created in SetDocument, so they stay Nothing until a
    ''' document is set.
    ''' </summary>
    Public Class Document
        Inherits DocumentBase
        Implements IOcrResultHandlerProvider, IPageExtractionHandler

#Region "Constructors"
        ''' <summary>
        ''' The shared constructor runs once, before the first instance is created or any shared
        ''' member is used, so the PDF license is in place before any library call in this class.
        ''' </summary>
        Shared Sub New()
            LicenseSetter.SetLicense(LicenseSetter.LicenseType.PDF)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Document"/>-Class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Document"/>-Class.
        ''' </summary>
        ''' <param name="path">The path to the file.</param>
        Public Sub New(ByVal path As String)
            MyBase.New(path)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Document"/>-Class.
        ''' </summary>
        ''' <param name="stream">The stream containing the data.</param>
        Public Sub New(ByVal stream As Global.System.IO.Stream)
            MyBase.New(stream)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Document"/>-Class.
        ''' </summary>
        ''' <param name="file">The file.</param>
        Public Sub New(ByVal file As IFile)
            MyBase.New(file)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="Document"/>-Class.
        ''' </summary>
        Friend Sub New(ByVal document As Aspose.Pdf.Document)
            MyBase.New(document)
        End Sub
#End Region

        ''' <summary>
        ''' Creates a new Document.
        ''' </summary>
        ''' <returns>A new Document.</returns>
        Public Shared Function CreateDocument() As Document
            ' Wraps a fresh, empty library document, which has no pages until pages are added.
            Return Owning(New Document(New Aspose.Pdf.Document()))
        End Function

        ''' <summary>
        ''' Gets the outlines, also known as bookmarks.
        ''' </summary>
        Public ReadOnly Property Outlines As OutlineCollection
            Get
                ' Nothing until SetDocument has received a non-null document; after Close it is
                ' reset again.
                Return _Outlines
            End Get
        End Property

        Private _Outlines As OutlineCollection

        Public ReadOnly Property FilePath As String
            Get
                ' Nothing when no document is loaded. The value is the library's file name for the
                ' document, so it stays empty for documents that were loaded from a stream.
                Return MyBase.Document?.FileName
            End Get
        End Property

        Public ReadOnly Property OcrResultHandler As IOcrResultHandler Implements IOcrResultHandlerProvider.OcrResultHandler
            Get
                ' Created in SetDocument and set to Nothing in Close, so callers must check for
                ' Nothing.
                Return _OcrResultHandler
            End Get
        End Property

        Private _OcrResultHandler As IOcrResultHandler

        ''' <summary>
        ''' Die Pdf ist analysiert und muss nur noch auf die Seiten verteilt werden.
        ''' </summary>
        ''' <param name="document">Das Dokument, welches geladen werden soll.</param>
        Protected Overrides Sub SetDocument(document As Aspose.Pdf.Document)
            ' The base call runs first so that MyBase.Document already refers to the new document
            ' when the handlers below are built from this instance.
            MyBase.SetDocument(document)
            If document IsNot Nothing Then
                ' Initialize other properties which need the document
                _Outlines = New OutlineCollection(document)
                _OcrResultHandler = New Handlers.OcrResultHandler(Me)
                ' ExecutionAndPublication makes concurrent first reads of StationeryHandler build
                ' exactly one handler. Construction is deferred until the handler is first used.
                _stationeryHandler = New Lazy(Of StationeryHandler)(Function() New StationeryHandler(Me), LazyThreadSafetyMode.ExecutionAndPublication)
            End If
        End Sub

        ''' <summary>
        ''' Releases the streams of the package entries and the outlines, and drops the handlers.
        ''' The base Close is called last, after everything built from the library document has been
        ''' let go.
        ''' </summary>
        Public Overrides Sub Close()
            If _packageDocuments IsNot Nothing Then
                For Each keyValuePair In _packageDocuments
                    If keyValuePair.Value IsNot Nothing Then
                        keyValuePair.Value.Dispose()
                    End If
                Next
                ' Clearing the dictionary and setting it to Nothing lets PackageDocuments rebuild
                ' it if the instance is used again.
                _packageDocuments.Clear()
                _packageDocuments = Nothing
            End If
            MELVANIA.Core.Disposable.DisposeAndReset(_Outlines)
            _OcrResultHandler = Nothing
            _stationeryHandler = Nothing

            MyBase.Close()
        End Sub

#Region "Manipulation"

        ''' <summary>
        ''' Optimizes the resources.
        ''' </summary>
        Public Sub OptimizeResources()
            ' Exception policy used throughout this class: SystemException and
            ' ApplicationException pass through unchanged. Any other exception, typically one of
            ' the library's own, is wrapped in AsposeException.
            Try
                ' Does nothing when no document is loaded.
                MyBase.Document?.OptimizeResources()
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Optimizes the resources.
        ''' </summary>
        ''' <param name="options">The options.</param>
        ''' <exception cref="ArgumentNullException">options</exception>
        Public Sub OptimizeResources(ByVal options As OptimizationOptions)
            ' Ensure arguments
            If options Is Nothing Then
                Throw New ArgumentNullException(NameOf(options))
            End If
            Try
                ' options.Convert maps the options onto the library's own optimization options
                ' type. The null check above runs before this, so the ArgumentNullException is
                ' never wrapped.
                MyBase.Document?.OptimizeResources(options.Convert)
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Gets or sets a value indicating whether it's optimized.
        ''' </summary>
        Public Property OptimizeSize As Boolean
            Get
                ' Reports False when no document is loaded. The setter ignores writes in that
                ' case, so a value set before loading is not kept.
                Return If(MyBase.Document?.OptimizeSize, False)
            End Get
            Set(value As Boolean)
                If MyBase.Document IsNot Nothing Then
                    MyBase.Document.OptimizeSize = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        <Obsolete("01.12.2020 xyz: Use HasTextInformation instead!")>
        Public Function HasTextInformations() As Boolean
            Return HasTextInformation(MyBase.Document)
        End Function

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <param name="fp">The file path.</param>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        <Obsolete("01.12.2020 xyz: Use HasTextInformation instead!")>
        Public Shared Function HasTextInformations(ByVal fp As String) As Boolean
            ' The whole file is read into memory and checked through the stream overload, so the
            ' file itself is not held open while the PDF is parsed.
            Using ms = New System.IO.MemoryStream(System.IO.File.ReadAllBytes(fp))
                Return HasTextInformation(ms)
            End Using
        End Function

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <param name="stream">The stream.</param>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        <Obsolete("01.12.2020 xyz: Use HasTextInformation instead!")>
        Public Shared Function HasTextInformations(ByVal stream As Global.System.IO.Stream) As Boolean
            Using doc = PdfFactory.Load(stream)
                Return HasTextInformation(doc)
            End Using
        End Function

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <param name="doc">The document.</param>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        <Obsolete("01.12.2020 xyz: Use HasTextInformation instead!")>
        Friend Shared Function HasTextInformations(ByVal doc As Aspose.Pdf.Document) As Boolean
            Return HasTextInformation(doc)
        End Function

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        Public Function HasTextInformation() As Boolean
            ' Passes the loaded document straight through. HasTextInformation(doc) reads doc.Pages
            ' directly, so a Nothing document fails there.
            Return HasTextInformation(MyBase.Document)
        End Function

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <param name="fp">The file path.</param>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        Public Shared Function HasTextInformation(ByVal fp As String) As Boolean
            Using ms = New System.IO.MemoryStream(System.IO.File.ReadAllBytes(fp))
                Return HasTextInformation(ms)
            End Using
        End Function

        ''' <summary>
        ''' Determines whether the Pdf contains any textual information.
        ''' </summary>
        ''' <param name="stream">The stream.</param>
        ''' <returns><c>true</c> if it has any textual information; otherwise <c>false</c></returns>
        Public Shared Function HasTextInformation(ByVal stream As Global.System.IO.Stream) As Boolean
            ' The temporary document is disposed when the Using block ends, even after an early
            ' Return.
            Using doc = PdfFactory.Load(stream)
                Return HasTextInformation(doc)
            End Using
        End Function

        ''' <summary>
        ''' Determines whether the specified document contains text.
        ''' </summary>
        ''' <param name="doc">The document.</param>
        ''' <returns><c>true</c> if the document has any text information; otherwise <c>false</c></returns>
        Friend Shared Function HasTextInformation(ByVal doc As Aspose.Pdf.Document) As Boolean
            ' An empty document never has text, so the extractor is not created at all.
            If doc.Pages.Count < 1 Then
                Return False
            End If
            Dim extractor = New Aspose.Pdf.Facades.PdfExtractor(doc)

            ' Library pages are numbered from 1. Narrowing StartPage and EndPage to one page at a
            ' time lets the loop stop at the first page with text. Example: for a 3-page PDF with
            ' text only on page 2, page 1 yields an empty string, page 2 returns True, and page 3
            ' is never read.
            For i = 1 To doc.Pages.Count
                extractor.StartPage = i
                extractor.EndPage = i
                ' First try to extract
                If (Not String.IsNullOrWhiteSpace(Handlers.TextExtractionHandler.ExtractText(extractor))) Then
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Passes each page image to the callback and lets the library apply the returned string to
        ''' the document. The Boolean result is the library's.
        ''' </summary>
        Public Function Convert(ByVal callback As Func(Of System.Drawing.Image, String)) As Boolean
            If callback Is Nothing Then
                Throw New ArgumentNullException(NameOf(callback))
            End If

            ' The lambda adapts the Func to the delegate type that the library method expects.
            Return MyBase.Document.Convert(Function(image As System.Drawing.Image) callback.Invoke(image))
        End Function

        ''' <summary>
        ''' Applies the specified OCR result to this document.
        ''' </summary>
        ''' <param name="ocrResult">The OCR result.</param>
        ''' <returns>true if successful; otherwise, false.</returns>
        <Obsolete("01.03.2022 xyz: Use OcrResultHandler instead!")>
        Public Function Convert(ByVal ocrResult As IOcrResult) As Boolean
            ' A single result is wrapped in a one-element array so that both overloads share one
            ' path.
            Return Convert(New IOcrResult() {ocrResult})
        End Function

        ''' <summary>
        ''' Applies the specified OCR result to this document.
        ''' </summary>
        ''' <param name="ocrResults">The OCR results.</param>
        ''' <returns>true if successful; otherwise, false.</returns>
        <Obsolete("01.03.2022 xyz: Use OcrResultHandler instead!")>
        Public Function Convert(ByVal ocrResults As IEnumerable(Of IOcrResult)) As Boolean
            ' Returns False when no document has been set yet, because the handler only exists
            ' after SetDocument.
            If OcrResultHandler Is Nothing Then
                Return False
            End If
            ' No progress or cancellation object is passed, hence the second argument is Nothing.
            Return OcrResultHandler.Apply(ocrResults, Nothing)
        End Function
#End Region
        ''' <summary>
        ''' Adds the specified image to this document.
        ''' </summary>
        ''' <param name="path">The path to the image.</param>
        Public Sub AddImage(ByVal path As String)
            Try
                ' The loaded image is disposed once its pages have been added, so the file is only
                ' needed while this call runs.
                Using image = Aspose.Imaging.Image.Load(path)
                    AddImage(image)
                End Using
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Adds the specified image to this document.
        ''' </summary>
        ''' <param name="stream">The stream containing the image.</param>
        Public Sub AddImage(ByVal stream As Global.System.IO.Stream)
            Try
                Using image = Aspose.Imaging.Image.Load(stream)
                    AddImage(image)
                End Using
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Adds the specified image to this document.
        ''' </summary>
        ''' <param name="file">The file containing the image.</param>
        ''' <exception cref="ArgumentNullException"><paramref name="file"/> is <c>null</c>.</exception>
        ''' <exception cref="ArgumentException"><paramref name="file"/> has no content.</exception>
        Public Sub AddImage(ByVal file As IFile)
            If file Is Nothing Then
                Throw New ArgumentNullException(NameOf(file))
            End If
            ' A stream takes precedence over a path when the file carries both.
            If file.Stream IsNot Nothing Then
                ' Load image from stream
                AddImage(file.Stream)
            ElseIf (Not String.IsNullOrWhiteSpace(file.Path)) Then
                ' Load image from path
                AddImage(file.Path)
            Else
                ' Reached when the file has neither a stream nor a usable path.
                Throw New ArgumentException(String.Format("Argument {0} is invalid!", NameOf(file)))
            End If
        End Sub

        ''' <summary>
        ''' Adds the specified image to this document.
        ''' </summary>
        ''' <param name="image">The image.</param>
        Friend Sub AddImage(ByVal image As Aspose.Imaging.Image)
            ' A multi-frame TIFF becomes one PDF page per frame. Each frame is not a TiffImage
            ' itself, so the recursive call takes the single-image branch below. Example: a
            ' 3-frame TIFF adds 3 pages, in frame order.
            If TypeOf image Is Aspose.Imaging.FileFormats.Tiff.TiffImage Then
                For Each frame In DirectCast(image, Aspose.Imaging.FileFormats.Tiff.TiffImage).Frames
                    ' Add the image (the frame itself) to this document.
                    AddImage(frame)
                Next frame
            Else
                ' The image is turned into a file whose stream is embedded into the page. The
                ' stream is disposed after embedding.
                Using file = DalteVik.Imaging.Image.GetImageFile(image)
                    ' The new page takes the image's size, so the image fills the page without
                    ' being rescaled to a standard paper format.
                    AddImage(Pages.Add(image.Size), file.Stream)
                End Using
            End If
        End Sub

        Private Sub AddImage(ByVal page As Page, ByVal stream As Global.System.IO.Stream)
            ' The image is placed over the page's whole rectangle.
            page.NestedObject.AddImage(stream, page.NestedObject.Rect)
        End Sub
#Region "Image Extraction"

        ''' <summary>
        ''' Uses the default resolution of 200 by 200, the same default as the instance overloads.
        ''' </summary>
        Public Shared Sub GetContentAsImage(ByVal path As String, ByVal pageNumber As Integer, ByVal result As Global.System.IO.Stream)
            Using doc = PdfFactory.Load(path)
                GetContentAsImage(doc, pageNumber, New Resolution(200, 200), result)
            End Using
        End Sub

        Public Shared Sub GetContentAsImage(ByVal path As String, ByVal pageNumber As Integer, ByVal resolution As Resolution, ByVal result As Global.System.IO.Stream)
            Using doc = PdfFactory.Load(path)
                GetContentAsImage(doc, pageNumber, resolution, result)
            End Using
        End Sub

        Public Shared Sub GetContentAsImage(ByVal stream As Global.System.IO.Stream, ByVal pageNumber As Integer, ByVal result As Global.System.IO.Stream)
            Using doc = PdfFactory.Load(stream)
                GetContentAsImage(doc, pageNumber, New Resolution(200, 200), result)
            End Using
        End Sub

        Public Shared Sub GetContentAsImage(ByVal stream As Global.System.IO.Stream, ByVal pageNumber As Integer, ByVal resolution As Resolution, ByVal result As Global.System.IO.Stream)
            Using doc = PdfFactory.Load(stream)
                GetContentAsImage(doc, pageNumber, resolution, result)
            End Using
        End Sub

        ''' <summary>
        ''' All public GetContentAsImage overloads end here. The arguments are checked before any
        ''' page is touched.
        ''' </summary>
        Private Shared Sub GetContentAsImage(ByVal doc As Aspose.Pdf.Document, ByVal pageNumber As Integer, ByVal resolution As Resolution, ByVal result As Global.System.IO.Stream)
            If doc Is Nothing Then
                Throw New ArgumentNullException(NameOf(doc))
            End If
            If result Is Nothing Then
                Throw New ArgumentNullException(NameOf(result))
            End If
            If resolution Is Nothing Then
                Throw New ArgumentNullException(NameOf(resolution))
            End If

            ' pageNumber is 1-based, following the library's page collection. A number outside 1
            ' to Pages.Count is rejected by the library's indexer.
            Dim page = doc.Pages(pageNumber)
            Dim resol = New Aspose.Pdf.Devices.Resolution(resolution.X, resolution.Y)
            ' The page is rendered as a single JPEG at the given horizontal and vertical
            ' resolution and written to result at the stream's current position.
            Dim device = New Aspose.Pdf.Devices.JpegDevice(resol)
            device.Process(page, result)
        End Sub

        Public Sub GetContentAsImage(ByVal pageNumber As Integer, ByVal result As Global.System.IO.Stream)
            ' Passes MyBase.Document, so calling this without a loaded document ends in the
            ' ArgumentNullException of the shared overload.
            GetContentAsImage(MyBase.Document, pageNumber, New Resolution(200, 200), result)
        End Sub

        Public Sub GetContentAsImage(ByVal pageNumber As Integer, ByVal resolution As Resolution, ByVal result As Global.System.IO.Stream)
            GetContentAsImage(MyBase.Document, pageNumber, resolution, result)
        End Sub
#End Region
        ''' <summary>
        ''' Returns all resource images.
        ''' </summary>
        ''' <returns>All resource images.</returns>
        Public Function GetResourceImages() As Dictionary(Of Integer, ResourceImageCollection)
            ' Keys are 1-based positions in page order. Example: a 3-page document yields keys 1,
            ' 2 and 3, each mapped to that page's resource images.
            Dim dict As New Dictionary(Of Integer, ResourceImageCollection)
            For Each page In Pages
                dict.Add(dict.Count + 1, page.GetResourceImages())
            Next
            Return dict
        End Function

        ''' <summary>
        ''' Opens the file only to read its encryption flag, and disposes the info object before
        ''' returning. The exception policy is the same as in OptimizeResources.
        ''' </summary>
        Public Shared ReadOnly Property IsEncrypted(ByVal path As String) As Boolean
            Get
                Try
                    Using pif As New Aspose.Pdf.Facades.PdfFileInfo(path)
                        Return pif.IsEncrypted
                    End Using
                Catch ex As SystemException
                    Throw
                Catch ex As ApplicationException
                    Throw
                Catch ex As Exception
                    Throw New Exceptions.AsposeException(ex)
                End Try
            End Get
        End Property


        ''' <summary>
        ''' Same as the path overload, but reads from the given stream.
        ''' </summary>
        Public Shared ReadOnly Property IsEncrypted(ByVal stream As Global.System.IO.Stream) As Boolean
            Get
                Try
                    Using pif As New Aspose.Pdf.Facades.PdfFileInfo(stream)
                        Return pif.IsEncrypted
                    End Using
                Catch ex As SystemException
                    Throw
                Catch ex As ApplicationException
                    Throw
                Catch ex As Exception
                    Throw New Exceptions.AsposeException(ex)
                End Try
            End Get
        End Property


        ''' <summary>
        ''' Adds a blank page to an empty document before saving. Then, for PDF save options, it may
        ''' convert the document to the requested PDF format first.
        ''' </summary>
        Protected Overrides Function VerifySaveOptions(ByVal saveOptions As ISaveOptions) As ISaveOptions
            Dim [opt] = MyBase.VerifySaveOptions(saveOptions)

            ' If this document is an empty document, add a blank page to avoid exception in Aspose.Pdf
            If Pages.Count = 0 Then Pages.Add()
            Dim pdfOptions = TryCast([opt], IPdfSaveOptions)
            If pdfOptions IsNot Nothing Then
                ' The format conversion changes the document itself, not only the saved output.
                PreSavePdfSaveOptions(pdfOptions)
            End If

            Return [opt]
        End Function

        ''' <summary>
        ''' DirectCast throws when the verified options are not PDF save options.
        ''' </summary>
        Friend Function VerifySaveOptionsForInteractiveForms(ByVal saveOptions As ISaveOptions) As MELVANIA.Core.Disposable(Of IPdfSaveOptions)
            Dim [opt] As IPdfSaveOptions = DirectCast(VerifySaveOptions(saveOptions), IPdfSaveOptions)
            ' The second argument is True only when the verified options are a different object
            ' from the one the caller passed in.
            Return New MELVANIA.Core.Disposable(Of IPdfSaveOptions)([opt], Not [opt] Is saveOptions)
        End Function

        Private Sub PreSavePdfSaveOptions(ByVal saveOptions As IPdfSaveOptions)
            ' Convert if needed
            If Not (MELVANIA.Documents.Pdf.PdfFormat.Default = saveOptions.PdfFormat) AndAlso saveOptions.PdfFormat <> MyBase.Document.PdfFormat.ToPdfFormat Then
                ConvertToFormatCore(saveOptions.PdfFormat)
            End If
        End Sub

        ''' <summary>
        ''' Saves this instance to the previous loaded file.
        ''' </summary>
        Public Overloads Sub Save()
            ' Saves back to the path the document was loaded from. A document with no file name,
            ' for example one loaded from a stream, raises NotSupportedException. Without a
            ' document nothing happens.
            If MyBase.Document IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(FilePath) Then
                Save(FilePath)
            ElseIf MyBase.Document IsNot Nothing Then
                Throw New NotSupportedException()
            End If
        End Sub

        ''' <summary>
        ''' Determines whether the page contains white painting only.
        ''' </summary>
        ''' <param name="page">The page.</param>
        Private Shared Function HasOnlyWhiteColor(ByVal page As Aspose.Pdf.Page) As Boolean
            ' Only SetColorOperator instances are examined. A page without any of them counts as
            ' white.
            For Each abstractOperator In page.Contents
                ' Check for SetColorOperator
                If TypeOf abstractOperator Is Aspose.Pdf.Operators.SetColorOperator Then
                    ' Any color whose R, G or B channel is below 255 counts as non-white. Example:
                    ' a color of 255, 255, 254 makes the page non-white.
                    Dim color = TryCast(abstractOperator, Aspose.Pdf.Operators.SetColorOperator).getColor()
                    ' If it's not white.
                    If color.R <> 255 OrElse color.G <> 255 OrElse color.B <> 255 Then
                        ' Then it's not conataining only white color.
                        Return False
                    End If
                End If
            Next abstractOperator
            Return True
        End Function

        ''' <summary>
        ''' Determines whether the specified image is white.
        ''' </summary>
        ''' <param name="image">The image.</param>
        ''' <returns><c>true</c> if the specified image is white; otherwise, <c>false</c>.</returns>
        Private Shared Function IsWhiteImage(ByVal image As Aspose.Pdf.XImage) As Boolean
            ' The image is saved into memory and decoded as a bitmap so that its pixels can be
            ' read one by one.
            Using ms = New System.IO.MemoryStream()
            image.Save(ms)
            Using bmp = New System.Drawing.Bitmap(ms)
            ' Scans the pixels row by row and returns at the first non-white pixel. The alpha
            ' channel is ignored, so a fully transparent black pixel counts as non-white.
            For i As Integer = 0 To bmp.Height - 1
                For j As Integer = 0 To bmp.Width - 1
                    Dim c = bmp.GetPixel(j, i)

                    If c.R <> 255 OrElse c.G <> 255 OrElse c.B <> 255 Then
                        Return False
                    End If
                Next j
            Next i
            End Using
            End Using
            ' Reached only when every pixel has R, G and B all at 255. This includes an image with
            ' no pixels.
            Return True
        End Function

        Private Shared Function HasOnlyWhiteImages(ByVal page As Aspose.Pdf.Page) As Boolean
            ' A page without images passes this check.
            If page.Resources.Images.Count = 0 Then
                Return True
            End If
            For Each image In page.Resources.Images
                If Not IsWhiteImage(image) Then
                    Return False
                End If
            Next image
            Return True
        End Function

        ''' <summary>
        ''' AndAlso binds tighter than OrElse, so a page is blank when it has neither contents nor
        ''' annotations, or when its colors are all white and its images all white. The second test
        ''' ignores annotations. Example: a page with one annotation but only white drawing counts
        ''' as blank.
        ''' </summary>
        Friend Shared Function IsBlankPage(ByVal page As Aspose.Pdf.Page) As Boolean
            ' No content and annotations?
            If page.Contents.Count = 0 AndAlso page.Annotations.Count = 0 OrElse HasOnlyWhiteColor(page) AndAlso HasOnlyWhiteImages(page) Then
                Return True
            End If
            Return False
        End Function

#Region "IPageExtractionHandler"

        Public Function ExtractPages(ByVal pageNumbers As IEnumerable(Of Integer), ByVal mimeType As String) As IFile Implements IPageExtractionHandler.ExtractPages
            ' Returns Nothing when none of the requested pages exist. Otherwise the extracted
            ' pages are saved into a new in-memory file of the given MIME type.
            Return Invoker.Invoke(Function()
                                      ' The temporary library document is disposed after it has
                                      ' been saved, so only the saved bytes remain.
                                      Using doc = ExtractPagesCore(pageNumbers.ToArray)
                                          If doc Is Nothing Then
                                              Return Nothing
                                          End If
                                          Dim file As IFile = New MELVANIA.IO.MemoryStream(mimeType)
                                          doc.Save(file.Stream)
                                          Return file.Stream
                                      End Using
                                  End Function)
        End Function

        Public Async Function ExtractPagesAsync(ByVal pageNumbers As IEnumerable(Of Integer), ByVal mimeType As String, ByVal progress As Global.System.IProgress(Of MELVANIA.IPercentageReport), ByVal cancellationToken As CancellationToken) As Tasks.Task(Of IFile) Implements IPageExtractionHandler.ExtractPagesAsync
            ' Runs the synchronous extraction on a thread-pool thread.
            Return Await Task.Run(Function() ExtractPages(pageNumbers, mimeType))
        End Function
#End Region

        ''' <summary>
        ''' Extracts the pages of a PDF to an output stream.
        ''' </summary>
        ''' <param name="result">The result.</param>
        ''' <param name="pages">The pages to extract.</param>
        Public Sub ExtractPages(ByVal result As Global.System.IO.Stream, ByVal ParamArray pages As Integer())
            ' Writes nothing to result when none of the requested pages exist in this document.
            Invoker.Invoke(Sub()
                               Using newDoc = ExtractPagesCore(pages)
                                   If newDoc IsNot Nothing Then newDoc.Save(result)
                               End Using
                           End Sub)
        End Sub

        ''' <summary>
        ''' Extracts the pages of a PDF to a new document.
        ''' </summary>
        ''' <param name="pages">The pages to extract.</param>
        Public Function ExtractPages(ByVal ParamArray pages As Integer()) As Document
            ' The null check happens outside the invoker, so it fails before any extraction work
            ' starts.
            If pages Is Nothing Then
                Throw New ArgumentNullException(NameOf(pages))
            End If

            Return Invoker.Invoke(Function()
                                      Return Owning(New Document(ExtractPagesCore(pages)))
                                  End Function)
        End Function

        Friend Function ExtractPagesCore(ByVal ParamArray pageNumbers As Integer()) As Aspose.Pdf.Document
            ' Pages are picked by their 1-based Number in the source order, not in the order
            ' requested. Duplicate or unknown numbers add nothing. Example: requesting 3, 1, 3 and
            ' 9 from a 4-page PDF yields pages 1 and 3, in that order.
            Dim pages = MyBase.Document.Pages.Where(Function(x) pageNumbers.Contains(x.Number)).ToList()
            ' Ist überhaupt was zu extrahieren?
            If pages.Count = 0 Then
                ' Nothing signals that there was nothing to extract. The callers either skip
                ' saving or return Nothing for this case.
                Return Nothing
            End If

            ' The caller owns the new document and must dispose it. The callers in this class do
            ' so with Using, or hand it to a new Document.
            Dim newDoc = New Aspose.Pdf.Document()
            For Each pg In pages
                If pg IsNot Nothing Then
                    ' Add the page into new doc.
                    newDoc.Pages.Add(pg)
                End If
            Next pg

            Return newDoc
        End Function

#Region "IStationeryHandlerProvider"
        ''' <summary>
        ''' Created in SetDocument and set to Nothing in Close. Until then StationeryHandler returns
        ''' Nothing.
        ''' </summary>
        Private _stationeryHandler As Lazy(Of StationeryHandler)

        Public ReadOnly Property StationeryHandler As IStationeryHandler
            Get
                Return _stationeryHandler?.Value
            End Get
        End Property

        ''' <summary>
        ''' All ApplyStationery overloads forward to StationeryHandler, so they need a document to
        ''' be set first.
        ''' </summary>
        Public Function ApplyStationery(ByVal stationery As IStationery) As Boolean
            Return StationeryHandler.ApplyStationery(stationery)
        End Function

        Public Function ApplyStationery(ByVal stationery As IFile) As Boolean
            Return StationeryHandler.ApplyStationery(stationery)
        End Function

        Public Function ApplyStationery(ByVal stationery As IStationery, ByVal stationeryMode As StationeryMode) As Boolean
            Return StationeryHandler.ApplyStationery(stationery, stationeryMode)
        End Function

        Public Function ApplyStationery(ByVal stationery As Global.System.IO.Stream) As Boolean
            Return StationeryHandler.ApplyStationery(stationery)
        End Function

        ''' <summary>
        ''' isBackground is passed through unchanged. The first stream is for the first page and the
        ''' second for the other pages, as the parameter names indicate.
        ''' </summary>
        Public Function ApplyStationery(ByVal stationeryFirst As Global.System.IO.Stream, ByVal stationeryOther As Global.System.IO.Stream, ByVal isBackground As Boolean) As Boolean
            Return StationeryHandler.ApplyStationery(stationeryFirst, stationeryOther, isBackground)
        End Function

        Public Function ApplyStationery(ByVal stationeryFirst As IFile, ByVal stationeryOther As IFile, ByVal isBackground As Boolean) As Boolean
            Return StationeryHandler.ApplyStationery(stationeryFirst, stationeryOther, isBackground)
        End Function
#End Region
#Region "PDF Package"

        Private _isPackage As Boolean = False

        Public Function IsPackage() As Boolean
            Return IsPackage(MyBase.Document)
        End Function

        Private Shared Function IsPackage(ByVal doc As Aspose.Pdf.Document) As Boolean
            ' A document is a package (PDF portfolio) when the library exposes a non-null
            ' Collection for it.
            Return doc IsNot Nothing AndAlso doc.Collection IsNot Nothing
        End Function

        Public Shared Function IsPackage(ByVal ms As System.IO.Stream) As Boolean
            Dim result As Boolean = False
            ' A null or empty stream is never a package, and no parse is attempted.
            If ms IsNot Nothing AndAlso ms.Length > 0 Then
                Dim docp As Aspose.Pdf.Document = Nothing
                Try
                    docp = New Aspose.Pdf.Document(ms)
                    result = IsPackage(docp)
                Catch ex As Exception
                    ' A stream that cannot be parsed as a PDF counts as not a package, so the
                    ' exception does not reach the caller.
                    result = False
                Finally
                    ' The temporary document is disposed in every case, including after a parse
                    ' failure.
                    If docp IsNot Nothing Then docp.Dispose()
                End Try
            End If

            Return result
        End Function

        Public Shared Function IsPackage(ByVal fp As String) As Boolean
            Dim result As Boolean = False
            ' A missing file gives False. Otherwise the whole file is read into memory and checked
            ' through the stream overload.
            If System.IO.File.Exists(fp) Then
                Dim msp As System.IO.MemoryStream = Nothing
                Try
                    msp = New System.IO.MemoryStream(System.IO.File.ReadAllBytes(fp))
                    result = IsPackage(msp)
                Catch ex As Exception
                    result = False
                Finally
                    If msp IsNot Nothing Then msp.Dispose()
                End Try
            End If

            Return result
        End Function

        ''' <summary>
        ''' Built once by PackageDocuments, then cached. Close disposes the streams it holds and
        ''' resets it.
        ''' </summary>
        Private _packageDocuments As Dictionary(Of String, System.IO.Stream) = Nothing

        Public ReadOnly Property PackageDocuments As Dictionary(Of String, System.IO.Stream)
            Get
                ' Built on first access and only for packages. For other documents this returns
                ' Nothing. If building fails, GetPackageDocuments returns Nothing and the next
                ' access tries again.
                If _packageDocuments Is Nothing AndAlso IsPackage() Then
                    _packageDocuments = GetPackageDocuments(MyBase.Document)
                End If
                Return _packageDocuments
            End Get
        End Property

        ''' <summary>
        ''' Maps each named embedded file of the package to its contents stream. Entries without a
        ''' usable name are skipped.
        ''' </summary>
        Friend Shared Function GetPackageDocuments(ByVal doc As Aspose.Pdf.Document) As Dictionary(Of String, System.IO.Stream)
            Dim PDFAntwort As New Dictionary(Of String, System.IO.Stream)
            Try
                For Each fil As Aspose.Pdf.FileSpecification In doc.Collection
                    If Not String.IsNullOrWhiteSpace(fil.Name) Then
                        Dim fn As String = fil.Name
                        Dim i As Integer = 0
                        ' Duplicate names get a numbered suffix so that no entry is lost. Example:
                        ' three entries named a.pdf become a.pdf, a.pdf (1) and a.pdf (2).
                        While PDFAntwort.ContainsKey(fn)
                            i += 1
                            fn = String.Format("{0} ({1})", fil.Name, i.ToString)
                        End While
                        PDFAntwort.Add(fn, fil.Contents)
                    End If
                Next
            Catch ex As Exception
                ' On any failure the caller gets Nothing rather than a partly filled dictionary.
                If PDFAntwort IsNot Nothing Then
                    PDFAntwort = Nothing
                End If
            End Try
            Return PDFAntwort

        End Function

        Public Shared Function GetPackageDocuments(ByVal ms As System.IO.Stream) As Dictionary(Of String, System.IO.Stream)
            Dim result As Dictionary(Of String, System.IO.Stream) = Nothing
            ' A null or empty stream, a non-package PDF and a stream that cannot be parsed all
            ' give Nothing.
            If ms IsNot Nothing AndAlso ms.Length > 0 Then
                Dim docp As Aspose.Pdf.Document = Nothing
                Try
                    docp = New Aspose.Pdf.Document(ms)
                    If IsPackage(docp) Then
                        result = GetPackageDocuments(docp)
                    End If
                Catch ex As Exception
                    If result IsNot Nothing Then result = Nothing
                Finally
                    ' The loaded document is disposed only when no dictionary is returned. When a
                    ' dictionary is returned, the document is left undisposed.
                    If result Is Nothing AndAlso docp IsNot Nothing Then docp.Dispose()
                End Try
            End If
            Return result

        End Function

        Public Shared Function GetPackageDocuments(ByVal fp As String) As Dictionary(Of String, System.IO.Stream)
            Dim result As Dictionary(Of String, System.IO.Stream) = Nothing
            ' A missing file gives Nothing. Otherwise the file is read into memory and passed to
            ' the stream overload.
            If System.IO.File.Exists(fp) Then
                Dim msp As System.IO.MemoryStream = Nothing
                Try
                    msp = New System.IO.MemoryStream(System.IO.File.ReadAllBytes(fp))
                    result = GetPackageDocuments(msp)

                Catch ex As Exception
                    ' Any failure while reading the file gives Nothing. The Finally block still
                    ' disposes the memory stream.
                    Return Nothing
                Finally
                    If msp IsNot Nothing Then msp.Dispose()
                End Try
            End If
            Return result

        End Function


#End Region


    End Class
End Namespace
