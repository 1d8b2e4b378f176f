Imports System
Imports System.IO

Imports Aspose.Pdf.Devices

Namespace Pdf

    ''' <summary>
    ''' Renders a single page as a JPEG image. Dispose disposes the Aspose document it holds,
    ''' including the one obtained from a Document passed in.
    ''' </summary>
    Public Class ImageExtractor
        Implements IDisposable

        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    Me._document.Dispose()
                End If

                Me._document = Nothing
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

        Private _document As Aspose.Pdf.Document
        Public Sub New(ByRef document As Document)
            Me._document = document.GetInternalAsposeDocument()
        End Sub


        Public Sub New(ByRef stream As Stream)
            Me._document = New Aspose.Pdf.Document(stream)
        End Sub

        ''' <summary>
        ''' Exports images from the PDF document
        ''' </summary>
        ''' <param name="pageIndex">a one-based index of the page containing the image.</param>
        ''' <param name="res">an image output resolution</param>
        ''' <returns>Stream if program execution is sucessful, otherwise returns null.</returns>
        ''' <remarks>example ImageExtractor.ExtractImageFromPage(1) 'returns a stream</remarks>
        Public Function ExtractImageFromPage(pageIndex As Integer, Optional res As Integer = 300) As Stream
            ' Returns Nothing after Dispose or when pageIndex is past the last page. Pages are
            ' one-based.
            If Me._document Is Nothing OrElse Me._document.Pages.Count < pageIndex Then
                Return Nothing
            End If

            ' The caller owns and disposes the returned stream.
            Dim ms As MemoryStream = New MemoryStream()

            ' initialize Resolution object
            Dim resolution As Resolution = New Resolution(res)

            ' create JPEG device with specified attributes
            ' Resolution, Quality [0-100]
            Dim jpeg As JpegDevice = New JpegDevice(resolution, 100)

            ' convert a particular page and save the image to stream
            jpeg.Process(Me._document.Pages(pageIndex), ms)
            ms.Position = 0

            Return ms
        End Function

    End Class

End Namespace
