Imports System.IO
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.ModiHlp.Collection
Imports MELVANIA.Documents.ModiHlp.Status
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Utils

Imports MELVANIA.Documents.Mapping.FileTypes

Namespace ModiHlp

  ''' <summary>
  ''' Wraps the MODI COM document through late binding on the "MODI.Document" ProgID.
  ''' </summary>
  Public Class DocumentImaging

#Region "Declarations"

    ''' <summary>
    ''' Wird ausgelöst, sobald ALLE angehängte Dokument, erkannt wurden!
    ''' </summary>
    Public Event RecognitionCompleted()

#End Region

#Region "Vars"

    ''' <summary>
    ''' Declared as Object, so all member calls on it are resolved at run time.
    ''' </summary>
    Private _modi As Object = Nothing
    Private _document As Collection.Document = Nothing

    <TALDENOThreadSafe("XYZ")>
    Private Shared _instance As DocumentImaging = Nothing

    ''' <summary>
    ''' Starts True so the first construction tries to create the COM object. Once creation fails it
    ''' stays False for the process, and later instances no longer try.
    ''' </summary>
    <TALDENOThreadSafe("XYZ")>
    Private Shared _installed As Boolean = True

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Bei teurere Start von dieser Klasse, wird die Grundeinstellungen für diese Object in Reset() factored, Eigenschaften oder Properties werden je nach Anforderung an die <see cref="MODI"/> angefragt.
    ''' </summary>
    ''' <remarks>Eine Instanz kann wie <c>Dim mdi as new DocumentImaging()</c> instantiiert werden.</remarks>
    Public Sub New()

      If _installed Then InitModi()

    End Sub

#End Region

#Region "Statics"

    ''' <summary>
    ''' Erzeugt bzw. liefert eine Instant von <see cref="DocumentImaging"/>. 
    ''' </summary>
    ''' <value>Eine Singleton-Instanz von <see cref="DocumentImaging"/>.</value>
    Public Shared ReadOnly Property GetInstance As DocumentImaging
      Get

        ' Created on first access and reused from then on.
        If _instance Is Nothing Then _instance = New DocumentImaging
        Return _instance

      End Get
    End Property

#End Region

#Region "MODI"

    ''' <summary>
    ''' Schnittstelle auf ModiHlp.
    ''' </summary>
    ''' <returns>Liefert den Object als <see cref="_modi"/> zurück.</returns>
    ''' <remarks>Mit diese Eigenschaft werden die Dokumente verwaltet.</remarks>
    Friend ReadOnly Property MODI As object
      Get

        ' Recreates the COM object after Clear has dropped it.
        If _modi Is Nothing AndAlso _installed Then InitModi()
        Return _modi

      End Get
    End Property
  
    ''' <summary>
    ''' Instanziert ModiHlp und initialisierung relevanten Objekte wie <see cref="_modi"/> übernommen, um einen bessere
    ''' Performance (Geschwindigkeit) zu bekommen, wird die MODI vetrtaut gegemacht.
    ''' </summary>
    Private Sub InitModi()

      Try

        ' Set first so a successful creation leaves it True; any failure below sets it back.
        _installed = true

        dim typeModi as system.type = system.type.GetTypeFromProgID("MODI.Document")
        ' GetTypeFromProgID returns Nothing for an unregistered ProgID, so this throw routes that
        ' case into the Catch.
        if typemodi is nothing then throw new exception("Cant determine type of the given ProgID ""MODI.Document""")

        _modi = Activator.CreateInstance (typeModi)

      Catch ex As Exception

        Logger.Log(ex)
        _installed = False
        _modi = nothing

      End Try

    End Sub

#End Region

#Region "Documents"

    ''' <summary>
    ''' Stellt die Information der gerade verarbeiteten Dokumente dar.
    ''' </summary>
    ''' <returns>Liefert eine Instant des Objektes <see cref="Document"/>.</returns>
    Public ReadOnly Property Documents() As Collection.Document

      Get

        If _document Is Nothing Then

          ' Built lazily with the supported suffixes, which are read only once per instance.
          _document = New Collection.Document(SupportedFiles)

        End If
        Return _document

      End Get

    End Property

#End Region

#Region "Installed"

  ''' <summary>
  ''' Status darüber, ob <see cref="DocumentImaging"/> auf dem System vertfügbar ist.
  ''' </summary>
  ''' <returns>Liefert den Status als <see cref="Boolean "/> zurück.</returns>
  Public ReadOnly Property Installed As Boolean
    Get
      
      return _installed

    End Get
  End Property

#End Region

#Region "Recognize"

      ''' <summary>
      '''     Führt die OCR-Erkennung durch.
      ''' </summary>
      Public Function Recognize() As Attribute

          ' INFO: Generelle Prüfung, ob das Library auf dem System vemodle ist. 
          If Not Installed Then

              ' INFO: Alle Documente markieren!
              Documents.Modify(Attribute.ModiNotInstalled)

          End If

          ' Only items still at None are recognised. Items marked at Append, or marked
          ' ModiNotInstalled just above, keep their status.
          For Each item As Collection.DocumentItem In Documents.Items

              If item.FileStatus.Equals(Attribute.None) Then

                  ' Modify stores the result and also rebuilds the item's message text.
                  item.Modify(Recognize(item))

              End If

          Next item

          ' Raised even when no item was recognised.
          RaiseEvent RecognitionCompleted()
          Return ReturnHandler()

      End Function

      ''' <summary>
      '''     Führt die OCR-Erkennung anhand der angegebenen Datei durch.
      ''' </summary>
      ''' <param name="fn">
      '''     Identifiziert die Datei als <see cref="String" />.
      ''' </param>
      ''' <returns>Für Rückgabewerte siehe <see cref="Recognize" /></returns>
      Public Function Recognize(ByVal fn As String) As Attribute

          ' INFO: Cleared die Itemlist
          Documents.Clear()

          ' INFO: Addiert die angegeben Datei in Liste
          Documents.Append(fn)

          ' The list is emptied first, so the result covers only this file.
          Return Recognize()

      End Function

      ''' <summary>
      '''     Führt die OCR-Erkennung anhand der angegebenen Data (<paramref name="item" />) durch. Die Methode
      '''     respeziert bereits gesetzte Attribute von item.
      ''' </summary>
      ''' <param name="item">
      '''     Identifiziert die Datei als <see cref="DocumentItem" />.
      ''' </param>
      ''' <returns>Der Status als <see cref="Attribute" /></returns>
      Private Function Recognize(ByVal item As DocumentItem) As Attribute

          Try

              ' INFO: Versuchen Picture zu öffnen
              If Not Open(item.FileInfo.FullName) Then

                  ' A failed open returns before Close is reached.
                  Return Attribute.FailedOpenFile

              End If

              ' INFO: 1 . Erkennung.
             
              MODI.OCR()

              ' INFO: Abschließender Versuch
              If Not Close(True) Then Return Attribute.Failed

          Catch ex As Exception

              Logger.Log(ex)
              Return Attribute.Failed

          End Try

          ' Close(True) saves the recognised result back into the source file. Read-only files
          ' never get here because Append marks them.
          Return Attribute.Ok

      End Function

#End Region

#Region "Sub-Methode: Open/Close"

    ''' <summary>
    ''' Öffnet das Document anhand der angegebenen Dateipfad.
    ''' </summary>
    ''' <param name="fn">Adressiert die Datei der Schnittstelle <see cref="MODI"/>.</param>
    ''' <returns>Liefert den Erfolg als <see cref="Boolean"/> zurück. Erfolg = True, sonst False.</returns>
    Private Function Open(ByVal fn As String) As Boolean

      ' Without MODI nothing is opened, so HasTextInformations then returns False.
      If Not Installed Then Return False

      Try

          MODI.Create(fn)

      Catch ex As Exception

          Logger.Log(ex)
          Return False

      End Try

      Return True

    End Function

    ''' <summary>
    ''' Schließet eine zuvor mit gestarten Vorgang.
    ''' </summary>
    ''' <param name="s">Parameter <c>s</c> ist optional und für die direkte Speicherung gedacht. Fehlt der Parameter oder das Argument wird <c>s</c> hier auf False gesetzt, somit kann einer versehentlicher überschreibung verhindert werden.</param>
    ''' <returns>Liefert den Erfolg als <see cref="Boolean"/> zurück. Erfolg = True, sonst False.</returns>
    ''' <remarks>Bei zuvor gestarteten OCR-Vorgang wird diese hier verworfen.</remarks>
    Private Function Close(Optional ByVal s As Boolean = False) As Boolean

      Try

        ' INFO: Im Laufende OCR-Vorgang verworfen!
        If MODI Is Nothing Then Return True
        MODI.Close(SaveChanges:=s)

      Catch ex As Exception
          
        Logger.Log(ex)
        Return False

      End Try

      Return True

    End Function

#End Region

    ''' <summary>
    '''     Liefert ein <see cref="List(Of String)" /> mit allen akzeptablen Suffixen bzgl. dieser Klasse
    '''     zurück.
    ''' </summary>
    ''' <returns>Liste als <see cref="List(Of String)" /></returns>
    Public ReadOnly Property SupportedFiles As List(Of String)

        Get

            ' Append compares these against FileInfo.Extension upper-cased, so entries are
            ' expected as ".TIF" rather than "tif".
            Return Types.GetFileTypeExtensions(GenericType.Tiff)

        End Get

    End Property

#Region "HasTextInformations"

    ''' <summary>
    '''     Ermittelt, ob entsprechende Datei Text inhaltet. Als Text-Informations gilt:
    '''            <list type="bullet">
    '''         <item>
    '''          Layout.Words > 0
    '''         </item>
    '''     </list>
    ''' </summary>
    ''' <param name="item">
    '''     Identifiziert die zu prüfende Damteinformation als <see cref="DocumentItem" />.
    ''' </param>
    ''' <returns>
    '''     True im sinne es Vorhandensein, sonst False.
    ''' </returns>
    Default Public ReadOnly Property HasTextInformations(ByVal item As DocumentItem) As Boolean

        Get

            ' Delegates to the path overload through the default property.
            Return Me(item.FileInfo.FullName)

        End Get

    End Property

#End Region

#Region "Recognized"

    ''' <summary>
    '''     Ermittelt, ob entsprechende Datei Text inhaltet. Als Text-Informations gilt:
    '''            <list type="bullet">
    '''         <item>
    '''           Layout.Words > 0
    '''         </item>
    '''     </list>
    ''' </summary>
    ''' <param name="fn">Identifiziert die zu prüfende Dateiinformation.</param>
    ''' <returns>True im sinne es Vorhandensein, sonst False.</returns>
    Default Public ReadOnly Property HasTextInformations(ByVal fn As String) As Boolean

      Get

        Dim result As Boolean = False

        ' Works directly on the file and leaves Documents and item statuses untouched.
        If Not Open(fn) Then Return False

        ' Stops at the first image with at least one word. An image without a Layout is skipped,
        ' and an error on one image is logged while the loop continues.
        For Each image In MODI.Images

          Dim areas = image.Layout
          If areas Is Nothing Then Continue For

          Try
            If areas.Words.Count > 0 Then

              result = True
              Exit For

            End If

          Catch ex As Exception

            Logger.Log(ex, LogLevel.Error)

          End Try

        Next image

        ' INFO: Kein Schreiben vorhergesehen.
        Close()

        Return result

      End Get
    End Property

#End Region

#Region "ReturnHandler"

    ''' <summary>
    ''' Clear drops the COM object before the combined status is worked out.
    ''' </summary>
    Protected Function ReturnHandler() As Attribute

      'TMP: Cache der Modi-Objekt löschen.
      Clear()

      ' No items gives Ok, and a single shared status is returned as is. [Ok, Ok] gives Ok, while
      ' [Ok, ErrorFileNotExists] gives Incomplete.
      Select Case (From item In Documents.Items _
                   Select item.FileStatus).Distinct.Count
        Case 0 : Return Attribute.Ok
        Case 1 : Return Documents.Items.First.FileStatus
        Case Else : Return Attribute.Incomplete

      End Select

    End Function

#End Region

#Region "Clear"

    ''' <summary>
    '''     Löscht zwischengespeicherte Objekte.
    ''' </summary>
    Public Sub Clear()

        _modi = Nothing

    End Sub

#End Region

  End Class

End Namespace
