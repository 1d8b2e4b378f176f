Imports System.Data
Imports System.Runtime.CompilerServices
Imports PatConstants.enumReturnCode

Namespace Communication
    ''' <summary>
    ''' Datenstruktur für Kontextinformationen
    ''' </summary>
    ''' <remarks>
    ''' Informationen aud Projekt 44_001_Pat_OO_Architektur_und_Kommunikation
    ''' und 44_008_ServiceInvocationPattern_Pat2XXX
    ''' </remarks>
    <System.Reflection.DefaultMember("Context")> _
    Public Class ContextInfo
        ''' <summary>
        ''' Selbstreferenz
        ''' </summary>
        ''' <remarks>
        ''' Für den Fall, dass zur Definitionszeit einer ContextInfo
        ''' der Name bereits vorliegt und definiert wird
        ''' </remarks>
        Public ReadOnly Context As String
        ''' <summary>
        ''' Eigenschaften der angeforderten Daten
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly ContextData As DataSet
        ''' <summary>
        ''' Fehlermeldung beim <see cref="Context">Laden der Daten</see>
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly ContextErrorMessage As String
        ''' <summary>
        ''' Beschreibung der Listeninhalte
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly QueryData As DataSet
        ''' <summary>
        ''' Fehlermeldung beim <see cref="QueryData">Laden der Daten</see>
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly QueryErrorMessage As String
        ''' <summary>
        ''' Bezeichnung des Dokumentes / Entitätstyps
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Description As String
        ''' <summary>
        ''' Mehrzahlform der Bezeichnung des Dokumentes/Entitätstyps
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly DescriptionPluralForm As String
        ''' <summary>
        ''' Set by the constructors from the table "QERY" of QueryData. Without such a table it stays
        ''' Nothing, so PossibleFilter, StandardFilterID and PossibleListings then return Nothing.
        ''' </summary>
        Private ReadOnly _dtQery As DataTable
        ''' <summary>
        ''' Name des Eltern-Kontexts
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly RefContext As String

        ''' <summary>
        ''' Erstellung einer <see cref="ContextInfo"/> aus einer Datenzeile
        ''' </summary>
        ''' <param name="context">Selbstreferenz</param>
        ''' <param name="row">Reihe mit Angaben zum Kontextdokument</param>
        ''' <param name="contextData">Bearbeiteter <see cref="ServerDocument">Server-Response</see></param>
        ''' <param name="queryData">Ergebnis der <see cref="ISpecifiedQuery.GetQuery()">Basisanfrage des Kontexts</see></param>
        ''' <remarks>Unterstützung für den alten Konstruktor, der Data statt ServerResponse erwartet.</remarks>
        Public Sub New( _
          ByVal context As String, _
          ByVal row As DataRow, _
          ByVal contextData As DataSet, _
          ByVal queryData As DataSet _
        )
            ' The three row columns are read in their Current version. The error messages stay
            ' Nothing on this path, because only the ServerResponse constructor and Copy set them.
            Me.New( _
              context, _
              CStr(DataFacade.ColValue(row, "BEZEICHNUNG", Nothing, DataRowVersion.Current)), _
              CStr(DataFacade.ColValue(row, "BEZEICHNUNGPLURAL", Nothing, DataRowVersion.Current)), _
              CStr(DataFacade.ColValue(row, "REFCONTEXT", Nothing, DataRowVersion.Current)), _
              contextData, _
              queryData _
            )
        End Sub

        ''' <summary>
        ''' Erstellung einer <see cref="ContextInfo"/> aus einer Datenzeile.
        ''' </summary>
        ''' <param name="context">Selbstreferenz</param>
        ''' <param name="row">Reihe mit Angaben zum Kontextdokument</param>
        ''' <param name="srContext">Antwort des Servers, extrahierbar unter ServerResponse.FirstDocument</param>
        ''' <param name="srQuery">Ergebnis der Basisabfrage</param>
        ''' <remarks>
        ''' Bei PS.DOKU ist die wichtigzte Frage, ob der 1.Record ein zum Kontext passender ist.
        ''' Bei PS.MESG haben wir einen ergebnistechnischen Fehlschlag
        ''' </remarks>
        Public Sub New(ByVal context As String, ByVal row As DataRow, ByVal srContext As ServerResponse, ByVal srQuery As ServerResponse)
            Me.Context = context
            Description = CStr(DataFacade.ColValue(row, "BEZEICHNUNG", Nothing, DataRowVersion.Current))
            DescriptionPluralForm = CStr(DataFacade.ColValue(row, "BEZEICHNUNGPLURAL", Nothing, DataRowVersion.Current))
            RefContext = CStr(DataFacade.ColValue(row, "REFCONTEXT", Nothing, DataRowVersion.Current))
            ' ReadOnly fields may be passed ByRef only inside a constructor, which is what lets
            ' EvaluateServerResponse fill them here.
            EvaluateServerResponse(srContext, context, ContextData, ContextErrorMessage)
            ' The base query is always looked up under the fixed name "PS.QERY", not under the
            ' context.
            EvaluateServerResponse(srQuery, "PS.QERY", QueryData, QueryErrorMessage)
            If QueryData IsNot Nothing Then _dtQery = QueryData.Tables("QERY")
        End Sub

        ''' <summary>
        ''' Entpackung einer <see cref="ServerResponse">antwort vom Server</see>
        ''' </summary>
        ''' <param name="response">Antwort vom Server</param>
        ''' <param name="context">Zu untersuchender Kontext</param>
        ''' <param name="oData">Ausgabe der zu sammelnden Daten</param>
        ''' <param name="oErrorMessage">Ausgabe der ggf Fehlermeldung</param>
        ''' <remarks></remarks>
        <MethodImpl(Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)> _
        Private Shared Sub EvaluateServerResponse(ByVal response As ServerResponse, ByVal context As String, ByRef oData As DataSet, ByRef oErrorMessage As String)
            Const errorMesg As String = "Info not available. Unknown reason."
            ' A document matching the context wins. If there is none, the first document of the
            ' response is taken instead, whatever its name.
            Dim sd As ServerDocument = If(response.GetFirstDocumentOf(context, True), _
              response.FirstDocument)
            ' The code is tested as a Boolean, so any non-zero code counts as failure and takes
            ' precedence over any documents in the response.
            If response.ServerErrorCode Then
                oData = New DataSet
                oErrorMessage = _
                  response.ServerErrorCode.ToString & ControlChars.NewLine & _
                  response.GetErrorMessage() & ControlChars.NewLine & _
                  response.ServerExceptionInfo
            Else
                ' Any PS.MESG document marks the reply as failed even when a matching document is
                ' present. The order of these checks decides which message wins.
                If response.GetDocuments("PS.MESG").Count Then
                    'Bei solchen Reaktionen scheints wohl clientseitige Probs gegeben zu ahben
                    oData = New DataSet
                    oErrorMessage = errorMesg
                Else
                    ' Every failure branch hands out an empty DataSet, never Nothing, so callers
                    ' can read Tables without a null check.
                    If sd Is Nothing Then
                        oData = New DataSet
                        oErrorMessage = errorMesg
                    Else
                        oData = sd.Data
                        oErrorMessage = Nothing
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' These aliases only forward to the fields, so older callers still compile, with a
        ''' warning.
        ''' </summary>
        <Obsolete("Use Field Description instead.")> _
        Public ReadOnly Property Bezeichnung() As String
            Get
                Return Description
            End Get
        End Property
        <Obsolete("Use Field DescriptionPluralForm instead.")> _
        Public ReadOnly Property BezeichnungPlural() As String
            Get
                Return DescriptionPluralForm
            End Get
        End Property
        <Obsolete("Use Field ContextData instead.")> _
        Public ReadOnly Property DS() As DataSet
            Get
                Return ContextData
            End Get
        End Property
        ''' <summary>
        ''' Erstellung einer <see cref="ContextInfo"/> aus der final ermittelten Datenstruktur
        ''' </summary>
        ''' <param name="context">Selbstreferenz</param>
        ''' <param name="description">Bezeichnung des Dokumentes / Entitätstyps</param>
        ''' <param name="descriptionPluralForm">Mehrzahlform der Bezeichnung des Dokumentes / Entitätstyps</param>
        ''' <param name="refContext">Name des Eltern-Kontexts</param>
        ''' <param name="contextData">Daten zum Kontext</param>
        ''' <param name="queryData">Daten zur standardmäßigen Abfrage der Kontldaten</param>
        ''' <remarks></remarks>
        Private Sub New( _
          ByVal context As String, _
          ByVal description As String, _
          ByVal descriptionPluralForm As String, _
          ByVal refcontext As String, _
          ByVal contextData As DataSet, _
          ByVal queryData As DataSet _
        )
            Me.Context = context
            ' Nothing becomes an empty DataSet so that the table lookup below cannot fail on a
            ' null QueryData.
            Me.ContextData = If(contextData, New DataSet)
            Me.QueryData = If(queryData, New DataSet)
            Me.Description = description
            Me.DescriptionPluralForm = descriptionPluralForm
            Me.RefContext = refcontext
            ' The name indexer of DataTableCollection returns Nothing when no "QERY" table exists,
            ' which the properties below treat as having no filters or listings.
            Me._dtQery = Me.QueryData.Tables("QERY")
        End Sub

        ''' <summary>
        ''' Erstellung einer <see cref="ContextInfo"/> aus der final ermittelten Datenstruktur
        ''' </summary>
        ''' <param name="context">Selbstreferenz</param>
        ''' <param name="description">Bezeichnung des Dokumentes / Entitätstyps</param>
        ''' <param name="descriptionPluralForm">Mehrzahlform der Bezeichnung des Dokumentes / Entitätstyps</param>
        ''' <param name="refcontext">Name des Eltern-Kontexts</param>
        ''' <param name="contextData">Daten zum Kontext</param>
        ''' <param name="queryData">Daten zur standardmäßigen Abfrage der Kontldaten</param>
        ''' <param name="contextErrorMessage">Ergebnis-Code, Meldung und Exception-Informationen des Servers zum Laden des Kontexts</param>
        ''' <param name="queryErrorMessage">Ergebnis-Code, Meldung und Exception-Informationen des Servers zum Laden des Kontexts</param>
        ''' <remarks>Zur Vollständigkeit, lediglich intern verwendet</remarks>
        Private Sub New( _
          ByVal context As String, _
          ByVal description As String, _
          ByVal descriptionPluralForm As String, _
          ByVal refcontext As String, _
          ByVal contextData As DataSet, _
          ByVal queryData As DataSet, _
          ByVal contextErrorMessage As String, _
          ByVal queryErrorMessage As String _
        )
            ' The chained constructor runs first. Assigning ReadOnly fields afterwards is still
            ' allowed because this is a constructor.
            Call Me.New(context, description, descriptionPluralForm, refcontext, contextData, queryData)
            Me.ContextErrorMessage = contextErrorMessage
            Me.QueryErrorMessage = queryErrorMessage
        End Sub
        ''' <summary>
        ''' Erstellens einer Kopie
        ''' </summary>
        ''' <returns>Kopie der Instanz</returns>
        ''' <remarks></remarks>
        Public Function Copy() As ContextInfo
            ' Both DataSets are copied, so the copy shares no tables with this instance. _dtQery
            ' is taken anew from the copied QueryData.
            Return New ContextInfo( _
              Context, _
              Description, DescriptionPluralForm, RefContext, _
              ContextData.Copy(), QueryData.Copy(), _
              ContextErrorMessage, QueryErrorMessage _
            )
        End Function

        ''' <summary>
        ''' The QERY table names another table of QueryData through an extended property. Example:
        ''' if its "FilterTable" property holds "F", the table "F" is copied and returned as
        ''' "Filter". A missing QERY table, a missing key or an unknown table name all give Nothing.
        ''' </summary>
        Private Function GetReferencedTable(ByVal referenceKey As String, ByVal tableName As String) As DataTable
            If _dtQery Is Nothing OrElse Not _dtQery.ExtendedProperties.ContainsKey(referenceKey) Then Return Nothing
            Dim referencedTable As DataTable = QueryData.Tables( _
                If(CStr(_dtQery.ExtendedProperties(referenceKey)), _
                String.Empty) _
            )
            If referencedTable Is Nothing Then Return Nothing
            ' The copy belongs to no DataSet, so renaming it leaves QueryData untouched and the
            ' caller may add it to another DataSet. Each call returns a new copy.
            referencedTable = referencedTable.Copy()
            referencedTable.TableName = tableName
            Return referencedTable
        End Function

        ''' <summary>
        ''' Mögliche Filter für <see cref="Query"/>
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property PossibleFilter() As DataTable
            Get
                Return Me.GetReferencedTable("FilterTable", "Filter")
            End Get
        End Property

        ''' <summary>
        ''' Bedingung der Standardabfrage bei Initialisierung des Kontext
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property StandardFilterID() As String
            Get
                ' Rows.Count is used as a Boolean: with no rows the result is Nothing, otherwise
                ' it is the PKEY of the first row.
                Return If(_dtQery IsNot Nothing AndAlso _dtQery.Rows.Count, _
                    CStr(DataFacade.ColValue(_dtQery, 0, "PKEY", Nothing, DataRowVersion.Current)), _
                    Nothing _
                )
            End Get
        End Property

        ''' <summary>
        ''' Mögliche sortierende Listings
        ''' </summary>
        ''' <remarks></remarks>
        Public ReadOnly Property PossibleListings() As DataTable
            Get
                Return Me.GetReferencedTable("ListTable", "Listings")
            End Get
        End Property

        ''' <summary>
        ''' Ausgabe des Bezeichners Kontext.
        ''' </summary>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            ' Returns the context name exactly as given, which may be Nothing.
            Return Me.Context
        End Function
    End Class

End Namespace
