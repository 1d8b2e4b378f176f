Namespace Communication.IO
Public Interface IResourceProvider
    ReadOnly Property Detail() As ResourceInfo
    ReadOnly Property IsCheckedOut() As Boolean
    ReadOnly Property IsNewDocument() As Boolean

    ReadOnly Property Protocol() As String
    ReadOnly Property StorageItem() As StorageInfo.StorageItem
    ReadOnly Property UserId() As String

    Sub ResetIsPrivateWorkingCopy()
    Function ResetVersionLabels() As Boolean

    ''' <summary>
    ''' Bricht das Auschecken des Dokuments ab
    ''' </summary>
    ''' <returns>Contentstream</returns>
    ''' <remarks>Vorraussetzung ist, dass der Mandant die Schnittstellenversion 4.2 unterstützt.</remarks>
    Function CancelCheckOut() As ContentStream

    Function CanRead() As Boolean

    Function CanWrite() As Boolean

    ''' <summary>
    ''' Checkt das Dokument wieder ein und sichert es gleichzeitig ab
    ''' </summary>
    ''' <returns>Contentstream</returns>
    Function CheckIn(Optional ByVal checkinComment As String = Nothing) As ContentStream
    Function CheckIn(ByVal major As Boolean, Optional ByVal checkinComment As String = Nothing) As ContentStream

    ''' <summary>
    ''' Checkt das Dokument aus dem Versionierungsraum aus
    ''' </summary>
    ''' <returns>True bei Erfolg</returns>
    ''' <remarks>Vorraussetzung ist, dass der Mandant die Schnittstellenversion 4.2 unterstützt.</remarks>
    Function CheckOut() As Boolean

    Function CreateDocument(Optional ByVal content As System.IO.Stream = Nothing) As ContentStream

    ''' <summary>
    ''' Löscht das Objekt
    ''' </summary>
    Function DeleteDocument(Optional ByVal allVersions As Boolean = True) As Exception
    Function DeleteDocument(ByRef detail As ResourceInfo) As Exception

    Function GenContentStreamRequest(ByVal action As IO.enumContentStreamAction, ByVal ParamArray parameters() As Object) As Object

    Function GetAllVersions() As ContentStream
    Function GetContentStream() As ContentStream
    Function GetContentStream(Of TStream As {New, System.IO.Stream})() As ContentStream
    Function GetContentStream(Of TStream As System.IO.Stream)(ByVal streamFactory As System.Func(Of TStream)) As ContentStream

    Function GetCredentials() As UserPasswordInfo.LoginCredentials

    Function GetObject() As ContentStream
    Function GetRendition(Of TStream As {New, System.IO.Stream})(ByVal streamId As String) As ContentStream
    Function GetRendition(Of TStream As System.IO.Stream)(ByVal streamId As String, ByVal streamFactory As System.Func(Of TStream)) As ContentStream
    Function GetRendition(ByVal streamId As String) As ContentStream

    Function GetRenditions(ByVal renditionFilter As String, Optional ByVal maxItems As Long? = Nothing, Optional ByVal skipCount As Long? = Nothing) As IO.ContentStream

    Function GetService(Of TService As Class)() As TService

    '''<summary>
    '''     Konvertiert das Dokument im Zielformat und erzeugt entsprechende Renditionen des Originals
    ''' </summary>
    ''' <param name="target">Zielprovider</param>
    ''' <returns>Protocol</returns>
    Function [Move](ByVal target As ResourceProvider) As ContentStream

    ''' <summary>
    ''' Stellt fest, ob ein Dokument nach dem Checkout aus einer anderen Version der Letzten entstanden ist.
    ''' </summary>
    ''' <returns>Status des Checkins</returns>
    ''' <remarks>Vorraussetzung ist, dass der Mandant die Schnittstellenversion 4.2 unterstützt.</remarks>
    Function QualifiedCheckOut() As Common.Generic.Response(Of Boolean)

    Function RefreshIsPrivateWorkingCopy() As enumPrivateWorkingCopy

    Function RenameResource(ByVal name As String) As Boolean

    Function SetContentStream(ByVal content As System.IO.Stream) As ContentStream

End Interface
End Namespace
