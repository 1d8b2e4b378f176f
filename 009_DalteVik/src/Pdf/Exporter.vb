' Adds a web link to the first page of each merged item's PDF after the base merge step has run. A
' text link is a clickable strip across the top of the page that also shows the URL. A graphic
' link is a 16-unit image that carries the hyperlink. The image comes from the item or, failing
' that, from the shared LinkGraphic, which is loaded lazily from an embedded PNG resource under a
' lock. Exporter is the form closed over ExporterItem.
Imports AsposePdf = Aspose.Pdf

Namespace Pdf

    Public Class Exporter
        Inherits Exporter(Of ExporterItem)

        Sub New()
            MyBase.New()
        End Sub

    End Class

    Public Class Exporter(Of T As ExporterItem)
        Inherits Merger(Of T)

#Region "Dispose"

        Private disposedValue As Boolean

        ''' <summary>
        ''' Base disposal runs first. The link graphic wrapper is disposed only on an explicit
        ''' Dispose, but both fields are cleared in every case.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                MyBase.Dispose(disposing)
                If disposing Then
                    _linkGraphic?.Dispose()
                End If
                _linkGraphic = Nothing
                _linkGraphicLock = Nothing
                disposedValue = True
            End If
        End Sub

#End Region
#Region "Variables"

        Private _linkGraphic As MELVANIA.Core.Disposable(Of IO.Stream)
        Private _linkGraphicLock As Object

#End Region

#Region "Methods"

        Sub New()
            _linkGraphicLock = New Object
        End Sub
        Protected Overrides Sub ProcessItem(ByVal item As T, ByVal pdf As Document)
            MyBase.ProcessItem(item, pdf)
            ' Items without a link are left unchanged, and a document with no pages gets no link.
            If Not String.IsNullOrEmpty(item.Link) Then
                Dim page As AsposePdf.Page = pdf.GetInternalAsposeDocument.Pages.FirstOrDefault
                If Not page Is Nothing Then
                    ' Graphic selects the image link; any other link type becomes a text link.
                    Select Case item.LinkType
                        Case LinkType.Graphic
                            Me.ApplyGraphicLink(item, page)
                        Case Else
                            Me.ApplyNormalLink(item, page)
                    End Select
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lays two annotations on the same rectangle: a borderless link annotation that opens
        ''' item.Link, and a free-text annotation that shows the URL at font size 10 in RGB(93, 123,
        ''' 157) with the same zero-width border.
        ''' </summary>
        Private Sub ApplyNormalLink(item As T, page As AsposePdf.Page)
            Dim rectangle = Me.GetRectangle(item, page)
            ' True when the page's rotation value is non-zero; passed to Annotations.Add for both
            ' annotations.
            Dim isNotVerticallyOriented = CInt(page.Rotate) <> 0
            Dim asposeLinkAnnotation = New AsposePdf.Annotations.LinkAnnotation(page, rectangle) With {
                .Action = New AsposePdf.Annotations.GoToURIAction(item.Link)
            }
            asposeLinkAnnotation.Border = New AsposePdf.Annotations.Border(asposeLinkAnnotation) With {.Width = 0}
            page.Annotations.Add(asposeLinkAnnotation, isNotVerticallyOriented)
            Dim appearance = New AsposePdf.Annotations.DefaultAppearance() With {.FontSize = 10, .TextColor = Drawing.Color.FromArgb(93, 123, 157)}
            Dim annotation = New AsposePdf.Annotations.FreeTextAnnotation(page, rectangle, appearance) With {
                .Contents = item.Link, .Border = asposeLinkAnnotation.Border
            }
            page.Annotations.Add(annotation, isNotVerticallyOriented)

        End Sub

        ''' <summary>
        ''' Gives a strip 16 units tall along the top edge, inset 30 units left and right; item is
        ''' not used. For a 595 by 842 page the result is (30, 826, 565, 842).
        ''' </summary>
        Private Function GetRectangle(item As T, page As AsposePdf.Page) As AsposePdf.Rectangle
            Return New AsposePdf.Rectangle(30, page.PageInfo.Height - 16, page.PageInfo.Width - 30, page.PageInfo.Height)
        End Function

        Private Sub ApplyGraphicLink(item As T, page As AsposePdf.Page)
            ' The item's own graphic wins. The shared LinkGraphic, and with it the embedded
            ' resource, is read only when the item has none. With neither, the text link is used.
            Dim stream = If(item.LinkGraphic, Me.LinkGraphic)
            If stream Is Nothing Then
                Me.ApplyNormalLink(item, page)
            Else
                ' Sets a 10-unit margin on each side of the page, then places a 16 by 16 image at
                ' the top left that links to item.Link.
                page.PageInfo.Margin = New AsposePdf.MarginInfo(10, 10, 10, 10)
                page.Paragraphs.Add(New AsposePdf.Image With {
                    .ImageStream = stream,
                    .Hyperlink = New AsposePdf.WebHyperlink(item.Link),
                    .HorizontalAlignment = AsposePdf.HorizontalAlignment.Left,
                    .VerticalAlignment = AsposePdf.VerticalAlignment.Top,
                    .FixWidth = 16,
                    .FixHeight = 16
                })
            End If
        End Sub

#End Region

#Region "Properties"

        Public Property LinkGraphic As IO.Stream
            Get
                ThrowIfObjectDisposed()
                SyncLock _linkGraphicLock
                    ' The wrapper is created on first read and reused afterwards, including when
                    ' no resource was found.
                    If _linkGraphic Is Nothing Then _linkGraphic = New MELVANIA.Core.Disposable(Of IO.Stream)(GetDefaultLinkGraphic())
                End SyncLock
                Return _linkGraphic?.Item
            End Get
            Set(value As IO.Stream)
                ThrowIfObjectDisposed()
                SyncLock _linkGraphicLock
                    _linkGraphic?.Dispose()
                    _linkGraphic = New MELVANIA.Core.Disposable(Of IO.Stream)(value, False)
                End SyncLock
            End Set
        End Property

        ''' <summary>
        ''' Takes the first manifest resource whose name ends with imgLink64x64.png. If none
        ''' matches, GetManifestResourceStream receives Nothing and throws; the exception is logged
        ''' and Nothing is returned.
        ''' </summary>
        Protected Overridable Function GetDefaultLinkGraphic() As IO.Stream
            Dim result As IO.Stream = Nothing
            Try
                With GetType(Exporter).Assembly
                    Dim resourceName = .GetManifestResourceNames().
                        FirstOrDefault(Function(item As String) item.EndsWith("imgLink64x64.png"))
                    result = .GetManifestResourceStream(resourceName)
                End With
            Catch ex As Exception
                MELVANIA.Diagnostics.Logging.Logger.Log(ex)
            End Try
            Return result
        End Function

#End Region

    End Class

    Public Class ExporterItem
        Inherits MergerItem

        Sub New(ByVal path As String, ByVal mimeType As String)
            MyBase.New(path, mimeType)
        End Sub

        Sub New(ByVal stream As IO.Stream, ByVal mimeType As String)
            MyBase.New(stream, mimeType)
        End Sub

        Private disposedValue As Boolean

        ''' <summary>
        ''' Resets the link fields once but always passes the call on to the base. The item's
        ''' LinkGraphic stream is dropped, not disposed, so whoever supplied it still owns it.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                _Link = String.Empty
                _LinkType = LinkType.Text
                _LinkGraphic = Nothing
                disposedValue = True
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private _Link As String

        Public Overridable Property Link As String
            Get
                Return _Link
            End Get
            Set(value As String)
                _Link = value
            End Set
        End Property

        Private _LinkType As LinkType

        Public Property LinkType As LinkType
            Get
                Return _LinkType
            End Get
            Set(value As LinkType)
                _LinkType = value
            End Set
        End Property

        Private _LinkGraphic As IO.Stream

        Public Property LinkGraphic As IO.Stream
            Get
                Return _LinkGraphic
            End Get
            Set(value As IO.Stream)
                _LinkGraphic = value
            End Set
        End Property

    End Class

End Namespace
