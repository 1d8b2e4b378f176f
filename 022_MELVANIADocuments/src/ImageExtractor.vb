' Extracts the images embedded in a range of PDF pages and returns them as in-memory PNG files,
' keyed by page index, either synchronously or asynchronously. The public overloads fill in
' defaults and pass down to a MIME-type check that extracts from PDFs only. The stream overloads
' first wrap the stream in a file. Each page in range is opened through the DalteVik document, and
' its resource images are saved as PNG, with cancellation checked between steps.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Threading
Imports DalteVik.Pdf
Imports MELVANIA.Documents.Mapping.FileTypes
Imports MELVANIA.IO

Public Class ImageExtractor
  ''' <summary>
  ''' Uses no cancellation and passes through the overloads below until the IRange overload does the
  ''' work.
  ''' </summary>
  Public Overloads Function GetImages(file As IFile) As IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))
    Return GetImages(file, CancellationToken.None)
  End Function

  Public Overloads Function GetImages(file As IFile, cancellationToken As CancellationToken) As IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))
    ' Passes Range.Total as the range, and that value then sets the page loop bounds in
    ' GetImagesFromPdf.
    Return GetImages(file, Range.Total, cancellationToken)
  End Function

  Public Overloads Function GetImages(file As IFile, range As Range) As IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))
    Return GetImages(file, range, CancellationToken.None)
  End Function

  ''' <summary>
  ''' Only PDF input is extracted; image and all other MIME types return Nothing rather than an
  ''' empty dictionary, so callers must check for Nothing.
  ''' </summary>
  Public Overloads Function GetImages(file As IFile, range As IRange, cancellationToken As CancellationToken) As IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))
    If MimeTypes.IsPortableDocumentFormat(file) Then
      Return GetImagesFromPdf(file, range, cancellationToken)
    ElseIf MimeTypes.IsImage(file) Then
      Return Nothing
    Else
      Return Nothing
    End If
  End Function

  Private Function GetImagesFromPdf(file As IFile, range As IRange, cancellationToken As CancellationToken) As IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))
    Dim images = New Dictionary(Of Integer, IReadOnlyList(Of IFile))()
    Using document = New DalteVik.Pdf.Document(file)
      cancellationToken.ThrowIfCancellationRequested()

      ' The end page is inclusive and clamped to the last page index: Start 2 and Length 3 on a
      ' 10-page document give Min(5, 9) = 5, so pages 2 to 5 are visited.
      Dim endPageIndex = Global.System.Math.Min(range.Start + range.Length, document.Pages.Count - 1)
      For pageIndex = range.Start To endPageIndex
        Dim pageImages As List(Of IFile) = New List(Of IFile)()
        For Each image As ResourceImage In document.Pages(pageIndex).GetResourceImages()
          cancellationToken.ThrowIfCancellationRequested()
          ' Each image gets its own in-memory file tagged image/png, which matches the format Save
          ' writes below.
          Dim stream As MELVANIA.IO.MemoryStream = New MELVANIA.IO.MemoryStream("image/png")
          image.Save(stream, System.Drawing.Imaging.ImageFormat.Png)
          cancellationToken.ThrowIfCancellationRequested()
          pageImages.Add(stream)
        Next
        ' Keys are zero-based page indexes, and a page with no images still gets an empty list.
        images.Add(pageIndex, pageImages.AsReadOnly())
      Next
    End Using

    Return New ReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))(images)
  End Function

  ''' <summary>
  ''' The wrapper file is disposed when Using exits, after the dictionary has been fully built.
  ''' </summary>
  Public Overloads Function GetImages(stream As Global.System.IO.Stream, mimeType As String, range As IRange, cancellationToken As CancellationToken) As IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))
    Using file As IFile = New MELVANIA.IO.File(stream, mimeType)
      Return GetImages(file, range, cancellationToken)
    End Using
  End Function

  Public Async Function GetImagesAsync(file As IFile, range As Range, cancellationToken As CancellationToken) As Task(Of IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile)))
    If MimeTypes.IsPortableDocumentFormat(file) Then
      Return Await GetImagesFromPdfAsync(file, range, cancellationToken)
    ElseIf MimeTypes.IsImage(file) Then
      Return Nothing
    Else
      Return Nothing
    End If
  End Function

  Private Async Function GetImagesFromPdfAsync(file As IFile, range As IRange, cancellationToken As CancellationToken) As Task(Of IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile)))
    Dim images = New Dictionary(Of Integer, IReadOnlyList(Of IFile))()
    Using document = New DalteVik.Pdf.Document()
      Await document.LoadAsync(file, cancellationToken)

      cancellationToken.ThrowIfCancellationRequested()

      ' Here the bound comes from range.End rather than Start plus Length, and it is still clamped
      ' to the last page index.
      Dim endPageIndex As Integer = Global.System.Math.Min(range.End, document.Pages.Count - 1)
      For pageIndex = range.Start To endPageIndex
        Dim pageImages As List(Of IFile) = New List(Of IFile)()

        ' pageIndex is passed in as task state and converted back from Object, so the lambda does
        ' not capture the loop variable; the token only stops a task that has not yet started.
        Dim pageImageFromPage = Await Task.Factory.StartNew(Function(x) document.Pages(Global.System.Convert.ToInt32(x)).GetResourceImages(), pageIndex, cancellationToken)
        For Each image As ResourceImage In pageImageFromPage
          cancellationToken.ThrowIfCancellationRequested()
          Dim stream = New MELVANIA.IO.MemoryStream("image/png")
          ' Saving runs on the thread pool without the token, so a cancellation is only seen by
          ' the check after the save finishes.
          Await Task.Run(Sub() image.Save(stream, System.Drawing.Imaging.ImageFormat.Png))
          cancellationToken.ThrowIfCancellationRequested()
          pageImages.Add(stream)
        Next
        images.Add(pageIndex, pageImages.AsReadOnly())
      Next
    End Using

    Return New ReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile))(images)
  End Function

  Public Async Function GetImagesAsync(stream As Global.System.IO.Stream, mimeType As String, range As IRange, cancellationToken As CancellationToken) As Task(Of IReadOnlyDictionary(Of Integer, IReadOnlyList(Of IFile)))
    Using file As IFile = New MELVANIA.IO.File(stream, mimeType)
      ' The IRange is converted to Range because the file-based async overload takes the concrete
      ' type.
      Return Await GetImagesAsync(file, CType(range, Range), cancellationToken)
    End Using
  End Function
End Class
