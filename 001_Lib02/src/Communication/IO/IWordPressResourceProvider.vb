Imports Lib02.Security
Imports Lib02.Common.Generic
Imports Lib04.WordPress
Imports System.IO

Namespace Communication.IO


  ''' <summary>
  ''' Definiert die Operationen eines ContentStreamProviders. ContentStreamProvider stellen Dokumente oder Verzeichnisse
  ''' zur Verfügung, die entweder in einer CMIS-URL angegeben sind, oder im Internet über HTTP ansprechbar sind. 
  ''' </summary>
  Public Interface IWordPressResourceProvider
    Inherits IResourceProvider

    ' cancelCheckOut
    ''' <summary>
    ''' Hebt den Checkout auf und setzt das ContentStreamProvider-Item wieder zurück.
    ''' </summary>
    Function CancelCheckOutAsync() As Task(Of ContentStream)

    ' checkIn
    ''' <summary>
    ''' Checkt das Objekt ein.
    ''' </summary>
    Function CheckInAsync() As Task(Of ContentStream)

    ' checkOut
    ''' <summary>
    ''' Checkt das Objekt aus.
    ''' </summary>
    Function CheckOutAsync() As Task(Of Boolean)

    ''' <summary>
    ''' Checkt das Objekt aus. Berücksichtigt bereits checked out-Status.
    ''' </summary>
    Function QualifiedCheckOutAsync() As Task(Of Response(Of Boolean))

    ' createDocument
    ''' <summary>
    ''' Legt ein Document am Repository an.
    ''' </summary>
    Function CreateDocumentAsync(entity As WordPressEntities) As Task(Of ContentStream)

    ''' <summary>
    ''' Legt ein Document am Repository an und befüllt es mit den übergebenen Daten.
    ''' </summary>
    ''' <param name="content">Inhalt des Dokuments.</param>
    Function CreateDocumentAsync(
        Optional content As Stream = Nothing
    ) As Task(Of ContentStream)

    ' deleteDocument
    ''' <summary>
    ''' Löscht das Documentobjekt.
    ''' </summary>
    Function DeleteDocumentAsync(allVersions As Boolean) As Task(Of Exception)


    ' getContentStream
    ''' <summary>
    ''' Liefert das Objekt
    ''' </summary>
    Function GetContentStreamAsync() As Task(Of ContentStream)

    ''' <summary>
    ''' Liefert den Inhalt der Ressource.
    ''' </summary>
    ''' <param name="streamFactory">Bei GetContentStream-Aufruf auf Client-Seite ist es erforderlich ein
    ''' Ziel-Stream-Objekt als Parameter anzugeben. Auf Server-Seite kann hier Nothing belassen werden.</param>
    Function GetContentStreamAsync(Of TStream As Stream)(
        streamFactory As Func(Of TStream)
      ) As Task(Of ContentStream)

    ''' <summary>
    ''' Status der Ressource zurückliefern
    ''' </summary>
    Function GetObjectAsync() As Task(Of ContentStream)

    ' setContentStream
    ''' <summary>
    ''' Replaces or set the stream of a document
    ''' </summary>
    ''' <param name="content">Content-Stream</param>
    Function SetContentStreamAsync(content As Stream) As Task(Of ContentStream)


    ''' <summary>
    ''' Liefert Link-URL der ContentStream-Ressource
    ''' </summary>
    Function GetLinkUrl() As String

    ''' <summary>
    ''' Liefert Link-URL der ContentStream-Ressource (asynchron)
    ''' </summary>
    Function GetLinkUrlAsync() As Task(Of String)

    ''' <summary>
    ''' Liefert die verfügbaren Vorschau-Urls zurück (SSO)
    ''' </summary>
    Function GetLinkUrlPreview() As String

    ''' <summary>
    ''' Liefert die verfügbaren Vorschau-Urls zurück (SSO, asynchron)
    ''' </summary>
    Function GetLinkUrlPreviewAsync() As Task(Of String)


    ''' <summary>
    ''' Status IsCheckedOut zurückliefern
    ''' </summary>
    Function IsCheckedOutAsync() As Task(Of Boolean)

    ''' <summary>
    ''' Status der privaten Arbeitskopie zurückliefern
    ''' </summary>
    Function IsPrivateWorkingCopyAsync() As Task(Of enumPrivateWorkingCopy)

    ''' <summary>
    ''' Liefert die Informationen zum Medien-Element
    ''' </summary>
    Function GetMediaItemInfo() As MediaItemInfo

    ''' <summary>
    ''' Liefert die Informationen zum Medien-Element (asynchron)
    ''' </summary>
    Function GetMediaItemInfoAsync() As Task(Of MediaItemInfo)

    ''' <summary>
    ''' Erzeugt einen Save-Link mit begrenzter Gültigkeit
    ''' </summary>
    ''' <param name="expiryHours">Gültigkeit in Stunden</param>
    Function GetSaveLink(clientId As String, telteriaId As String, expiryHours As Integer) As Response(Of String)

    ''' <summary>
    ''' Erzeugt einen Save-Link mit begrenzter Gültigkeit (asynchron)
    ''' </summary>
    ''' <param name="expiryHours">Gültigkeit in Stunden</param>
    Function GetSaveLinkAsync(clientId As String, telteriaId As String, expiryHours As Integer) As Task(Of Response(Of String))

    ''' <summary>
    ''' Löscht einen Save-Link
    ''' </summary>
    Function DeleteSaveLink(savelinkId As String) As Response(Of Boolean)

    ''' <summary>
    ''' Löscht einen Save-Link (asynchron)
    ''' </summary>
    Function DeleteSaveLinkAsync(savelinkId As String) As Task(Of Response(Of Boolean))


  End Interface

End Namespace
