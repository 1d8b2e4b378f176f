' Presents each LAND row together with its AFBR detail as one flat, bindable row, and defines the
' tables behind it. LANDTable owns the LAND columns and builds four child tables: LANDST01,
' USERDATZUIDBERTable, USERDATAENIDBERTable and AFBRTable. It links each child to LAND through a
' PKEY-to-REFPKEY relation. LANDView maps its own named columns onto LAND and AFBR base columns,
' and LANDRowView reads and writes through those mappings. LANDRow finds its child rows through
' REFPKEY indexes and creates a missing child row on first read, so getters such as Author or AFBR
' can add rows.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.LAND

    ''' <summary>
    ''' View over the LAND model. Its ten ModelColumn fields are filled by CreateColumns: two come
    ''' from LANDTable and eight from AFBRTable. They stay Nothing until that override has run. The
    ''' rows it produces are LANDRowView instances wrapping LANDTable.LANDRow.
    ''' </summary>
    Public Class LANDView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "LAND_BEZEICHNUNG".</summary>
        Protected _LAND_BEZEICHNUNGColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "LAND_PKEY".</summary>
        Protected _LAND_PKEYColumn As ModelColumn(Of String, String)
        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_VALUE".</summary>
        Protected _AFBR_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_DETERMINEPATTERN".</summary>
        Protected _AFBR_DETERMINEPATTERNColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_BESCHREIBUNG".</summary>
        Protected _AFBR_BESCHREIBUNGColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_BUILDPATTERN".</summary>
        Protected _AFBR_BUILDPATTERNColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_VALUEDB".</summary>
        Protected _AFBR_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_VALUEFIC".</summary>
        Protected _AFBR_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_VALUEINFOCONDPARAM".</summary>
        Protected _AFBR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>Dies ist das Column-Objekt der Basis-Spalte "AFBR_VALUEQMODE".</summary>
        Protected _AFBR_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>Schnell-Referenz für die Initialisierung.</summary>
        Sub New(ByVal document As LANDDocument)
            ' Builds a new LANDTable for the document and hands it to the table-based constructor.
            ' That LANDTable constructor also creates its child tables and relations, so each view
            ' made this way works on its own new table.
            Me.New(New LANDTable(document))
        End Sub


        ''' <summary>
        ''' The base view is registered under the name "LAND" with this table. CreateColumns later
        ''' expects _tables to hold entries "LAND" and "AFBR" that cast to LANDTable and AFBRTable.
        ''' </summary>
        Sub New(ByVal mt As LANDTable)
            MyBase.New("LAND", mt)
        End Sub


        ''' <summary>Schnell-Referenz für die Initialisierung.</summary>
        Sub New(ByVal parentRow As LANDRowView, ByVal relation As ModelRelation)
            ' Builds a view tied to a parent row through a relation. The cast to ModelRowBase
            ' picks the base constructor overload that takes a row and a relation.
            MyBase.New("LAND", DirectCast(parentRow, ModelRowBase), relation)
        End Sub


        ''' <summary>Schnell-Referenz für die Initialisierung.</summary>
        Sub New(ByVal parentRow As LANDTable.LANDRow, ByVal relation As ModelRelation)
            ' Same as the LANDRowView overload, but starting from a plain LANDTable.LANDRow. Both
            ' reach the same base constructor.
            MyBase.New("LAND", DirectCast(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>Erstellt aus der Spalten-Quelle der Tabelle alle Spalten dieser Row-Ansicht.</summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws an InvalidCastException if the "LAND" entry is not a LANDTable.
            ' The next line has the same rule for "AFBR" and AFBRTable.
            Dim LAND As LANDTable = DirectCast(_tables.Value("LAND"), LANDTable)
            Dim AFBR As AFBRTable = DirectCast(_tables.Value("AFBR"), AFBRTable)
            ' Each view column gets its own view-level name and wraps exactly one base column,
            ' with Nothing passed for the last two arguments throughout. The order of the
            ' Columns.Add calls sets the order of the view's columns.
            _LAND_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("LAND_BEZEICHNUNG", LAND.BEZEICHNUNGColumn, Nothing, Nothing)
            Columns.Add(_LAND_BEZEICHNUNGColumn)
            _LAND_PKEYColumn = New ModelColumn(Of String, String)("LAND_PKEY", LAND.PKEYColumn, Nothing, Nothing)
            Columns.Add(_LAND_PKEYColumn)
            ' From here on, every column wraps a column of AFBRTable. LANDRow.AFBR_Row uses only
            ' one row of that child table per LAND row.
            _AFBR_VALUEColumn = New ModelColumn(Of String, String)("AFBR_VALUE", AFBR.VALUEColumn, Nothing, Nothing)
            Columns.Add(_AFBR_VALUEColumn)
            ' Here the view name does not follow the base column name. AFBR_DETERMINEPATTERN is
            ' backed by VALUE1, AFBR_BESCHREIBUNG by VALUE2 and AFBR_BUILDPATTERN by VALUE3. These
            ' three base columns carry the ColFunction tags DESC1 to DESC3 in AFBRTable, and
            ' LANDRow.AFBR clears them when the AFBR value changes.
            _AFBR_DETERMINEPATTERNColumn = New ModelColumn(Of String, String)("AFBR_DETERMINEPATTERN", AFBR.VALUE1Column, Nothing, Nothing)
            Columns.Add(_AFBR_DETERMINEPATTERNColumn)
            _AFBR_BESCHREIBUNGColumn = New ModelColumn(Of String, String)("AFBR_BESCHREIBUNG", AFBR.VALUE2Column, Nothing, Nothing)
            Columns.Add(_AFBR_BESCHREIBUNGColumn)
            _AFBR_BUILDPATTERNColumn = New ModelColumn(Of String, String)("AFBR_BUILDPATTERN", AFBR.VALUE3Column, Nothing, Nothing)
            Columns.Add(_AFBR_BUILDPATTERNColumn)
            ' The last four columns keep their base name after the AFBR_ prefix. AFBR_VALUEDB
            ' holds the raw value and AFBR_VALUE holds the text that LANDRow.AFBR_DESC returns.
            _AFBR_VALUEDBColumn = New ModelColumn(Of String, String)("AFBR_VALUEDB", AFBR.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_AFBR_VALUEDBColumn)
            _AFBR_VALUEFICColumn = New ModelColumn(Of String, String)("AFBR_VALUEFIC", AFBR.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_AFBR_VALUEFICColumn)
            _AFBR_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AFBR_VALUEINFOCONDPARAM", AFBR.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_AFBR_VALUEINFOCONDPARAMColumn)
            _AFBR_VALUEQMODEColumn = New ModelColumn(Of String, String)("AFBR_VALUEQMODE", AFBR.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_AFBR_VALUEQMODEColumn)
        End Sub

        ''' <summary>Error Wrapping Property für die Column-Variable.</summary>
        Public ReadOnly Property LAND_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                ' Returns Nothing until CreateColumns has run; the same holds for every column
                ' property below.
                Return _LAND_BEZEICHNUNGColumn
            End Get
        End Property


        Public ReadOnly Property LAND_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _LAND_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_DETERMINEPATTERNColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_DETERMINEPATTERNColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_BESCHREIBUNGColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_BESCHREIBUNGColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_BUILDPATTERNColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_BUILDPATTERNColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AFBR_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _AFBR_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>Hilfsfunktion zum Erstellen einer neuen Zeile in der Interfacetabelle. Muss überschrieben werden.</summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Wraps a base row in the typed row view. DirectCast throws an InvalidCastException if
            ' innerRow is not a LANDTable.LANDRow.
            Return New LANDRowView(Me, DirectCast(innerRow, LANDTable.LANDRow))
        End Function


        ''' <summary>
        ''' Reports LANDRowView, the type that NewRow creates; the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LANDRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the LAND columns PKEY and BEZEICHNUNG and owns the child tables. The public
        ''' constructor builds the full structure: columns, then child tables, then relations. The
        ''' protected constructor builds the columns only and is used by Clone.
        ''' </summary>
        Public Class LANDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key column. InitRow writes its starting value, and it is the parent side of
            ''' all four relations.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Plain String column with default Nothing, exposed to the view as LAND_BEZEICHNUNG.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

            ''' <summary>
            ''' Constructor with no document, child tables or relations. Clone uses it, so the
            ''' object handed to InitClone has the two columns but no children or relations of its
            ''' own.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LAND")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Full construction. In both constructors InitClass runs last, after the columns and,
            ''' here, the relations exist.
            ''' </summary>
            Public Sub New(ByVal document As LANDDocument)
                MyBase.New("LAND", document)
                AddColumns()
                ' Child tables must be created before the relations below. Each relation looks up
                ' a child's REFPKEY column by table name through Column(table, column), so
                ' swapping these steps would look up columns of tables not yet built.
                CreateChildTables()

                ' Beziehungen einrichten
                CreateRelation("LAND_LANDST01", Columns.Column("PKEY"), Column("LANDST01", "REFPKEY"), True)
                ' Like the LANDST01 relation above it, this links LAND.PKEY to the child's
                ' REFPKEY. The LANDRow accessors find child rows by indexing REFPKEY with the
                ' parent's PKEY, which matches these links. All four relations pass True as the
                ' last argument.
                CreateRelation("LAND_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("LAND_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                ' This relation joins LAND to the AFBR table that backs eight of the LANDView
                ' columns. LANDRow.AFBR_Row uses only the first AFBR row it finds for a PKEY.
                CreateRelation("LAND_AFBR", Columns.Column("PKEY"), Column("AFBR", "REFPKEY"), True)
                ' InitClass is called only once columns, child tables and relations are all in
                ' place.
                InitClass()
            End Sub

            ''' <summary>Erstellt eine Kopie dieser Tabelle (EmptyRowTable).</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy is built with the protected constructor, so it has the two columns but
                ' no document, child tables or relations before InitClone processes it.
                Return InitClone(New LANDTable)
            End Function

            ''' <summary>Erstellt aus der Spalten-Quelle der Tabelle alle Spalten dieser Row-Ansicht.</summary>
            Protected Sub AddColumns()
                ' PKEY is added first, then BEZEICHNUNG. Both fields are created at declaration,
                ' so they already exist when either constructor calls this.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
            End Sub


            ''' <summary>Erstellt die Child-Tabellen und Abhängigkeiten.</summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives this table as its parent in its constructor. The
                ' locals are not kept; later code reaches these tables by name through
                ' GetSafeChildTableProperties. The method is Overridable, but the relations
                ' created afterwards still expect the names LANDST01, USERDATZUIDBER,
                ' USERDATAENIDBER and AFBR.
                Dim newLANDST01 As New LANDST01View.LANDST01Table(Me)
                Dim newUSERDATZUIDBER As New USERDATZUIDBERTable(Me)
                Dim newUSERDATAENIDBER As New USERDATAENIDBERTable(Me)
                Dim newAFBR As New AFBRTable(Me)
            End Sub


            ''' <summary>Erzeugt eine neue Ansicht für das Model.</summary>
            ''' <param name="parentRelation">Die ursprüngliche Beziehung. (Optional für ViewColumnDefinitions)</param>
            ''' <param name="parentRow">Die ursprüngliche Zeile (optional für ViewColumnDefinitions)</param>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments go unused. The result always wraps this table through LANDView's
                ' table-based constructor, whatever parent relation or row is passed.
                Return New LANDView(Me)
            End Function

            ''' <summary>Diese Funktion setzt die Standart-Werte einer neuen Row.</summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' A new LAND row gets the shared initial key value from ModelTable, while the
                ' child tables start their keys from the row identifier. Until a distinct PKEY is
                ' set, child rows created through LANDRow's accessors get that shared value as
                ' their REFPKEY.
                result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>Erstellt eine neue Zeile in der Tabelle und fügt sie der Collection hinzu.</summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row and runs InitRow on it, so PKEY is already set when the
                ' caller receives the row.
                Return InitRow(New LANDRow(Me))
            End Function

            ''' <summary>Zeigt den Typ der Zeilen.</summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LANDRow)
                End Get
            End Property

            ''' <summary>Die Art der Tabelle: Teil einer Zweigstelle, Teil eines Datenbankobjektes oder normales Model.</summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Normal marks LAND as a plain model table; its three child tables defined
                    ' below report DBObject.
                    Return PatConstants.enumTableKind.Normal
                End Get
            End Property


            ''' <summary>
            ''' Typed LAND row. PKEY and BEZEICHNUNG map to the table's columns. The other members
            ''' reach child rows whose REFPKEY equals this row's PKEY, and several of them create
            ''' such a row when none exists.
            ''' </summary>
            Public Class LANDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As LANDTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        ' _container is cast to LANDTable to reach the typed column field. The row
                        ' must belong to a LANDTable, or the cast throws; the same holds for the
                        ' other accessors.
                        Return [Get](DirectCast(_container, LANDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LANDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return [Get](DirectCast(_container, LANDTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, LANDTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property


                ''' <summary>Ruft den Eintrag mit dem angegebenen Index der LANDST01-Tabelle ab.</summary>
                Default Public ReadOnly Property LANDST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As LANDST01View.LANDST01Table.LANDST01Row
                    Get
                        ' Default indexer over the LANDST01 children of this row, chosen by
                        ' position among the rows indexed under this PKEY. With ensureRow False, a
                        ' missing position yields Nothing. With ensureRow True, rows are appended
                        ' until the position exists.
                        Dim LANDST01Row As LANDST01View.LANDST01Table.LANDST01Row
                        Dim LANDST01 As LANDST01View.LANDST01Table = GetSafeChildTableProperties("LANDST01")
                        ' Gets the rows whose REFPKEY equals this row's PKEY from the table's
                        ' REFPKEY index.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = LANDST01.IndexContainer.GetIndex(LANDST01.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            LANDST01Row = DirectCast(rows(rowIndex), LANDST01View.LANDST01Table.LANDST01Row)
                        ElseIf ensureRow Then
                            ' Example: with one child present and rowIndex 3, the loop adds rows
                            ' with IDX 1, 2 and 3. Each gets a new PKEY and REFPKEY set to this
                            ' PKEY, and the last one is returned. The exit test reads rows.Count
                            ' again after each add, so it relies on that collection growing with
                            ' each AddRow.
                            Do
                                LANDST01Row = LANDST01.NewRow
                                ' The Guid "N" format gives 32 hexadecimal digits without hyphens,
                                ' replacing whatever key NewRow assigned.
                                LANDST01Row.PKEY = Guid.NewGuid().ToString("N")
                                LANDST01Row.REFPKEY = PKEY
                                ' IDX is set to the count before this row is added, which is the
                                ' position the new row takes in the index.
                                LANDST01Row.IDX = rows.Count
                                LANDST01.AddRow(LANDST01Row)
                            Loop Until rows.Count > rowIndex
                        Else
                            ' Without ensureRow, an index at or beyond the count yields Nothing.
                            LANDST01Row = Nothing
                        End If
                        Return LANDST01Row
                    End Get
                End Property

                ''' <summary>Ruft die Liste aller zugehörigen Einträge der LANDST01-Tabelle ab.</summary>
                Public ReadOnly Property LANDST01_Rows() As IEnumerable(Of LANDST01View.LANDST01Table.LANDST01Row)
                    Get
                        ' Enumerates the same REFPKEY index as the indexer, typed as LANDST01Row.
                        ' Unlike the indexer with ensureRow and the single-row accessors, it never
                        ' creates rows.
                        Dim LANDST01 As LANDST01View.LANDST01Table = GetSafeChildTableProperties("LANDST01")
                        Return LANDST01.IndexContainer.GetIndex(LANDST01.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of LANDST01View.LANDST01Table.LANDST01Row)()
                    End Get
                End Property

                ''' <summary>Ruft die zugehörige Zeile der USERDATZUIDBER-Tabelle ab.</summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Returns the first USERDATZUIDBER row for this PKEY, or creates one when
                        ' there is none, so even reading this property can add a row to the child
                        ' table. Any further rows with the same REFPKEY are ignored.
                        Dim USERDATZUIDBER As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = USERDATZUIDBER.IndexContainer.GetIndex(USERDATZUIDBER.REFPKEYColumn).Rows(PKEY)
                        ' rows.Count is converted to Boolean: any non-zero count returns the first
                        ' row, and zero falls through to creating a row.
                        If rows.Count Then Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' InitRow inside NewRow sets PKEY to the row identifier, and the GUID on
                        ' the next line replaces it. REFPKEY ties the row to this LAND row.
                        Dim USERDATZUIDBERRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER.NewRow
                        USERDATZUIDBERRow.PKEY = Guid.NewGuid().ToString("N")
                        USERDATZUIDBERRow.REFPKEY = PKEY
                        ' The new row is added to the table before it is returned, so the caller
                        ' always gets a row that is already in the table.
                        USERDATZUIDBER.AddRow(USERDATZUIDBERRow)
                        Return USERDATZUIDBERRow
                    End Get
                End Property

                ''' <summary>Eigenschaft für Author</summary>
                Public Property Author() As String
                    Get
                        ' Reads VALUEDB of the USERDATZUIDBER child. Because USERDATZUIDBER_Row
                        ' creates a missing child, this getter can also add a row.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' USERDATZUIDBER_Row is evaluated once for the With block, so the
                        ' comparison and both writes apply to the same row.
                        With USERDATZUIDBER_Row
                            ' Writes happen only when CommonFunctions.Compare.String reports the
                            ' stored VALUEDB as different; an equal value leaves the row
                            ' untouched. VALUE is set to the same text, so Author_DESC matches
                            ' Author after each change made here.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Eigenschaft für Author</summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        ' Returns VALUE, which the Author setter writes alongside VALUEDB. It can
                        ' differ from Author only if VALUE was written by other code or loaded
                        ' that way.
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>Ruft die zugehörige Zeile der USERDATAENIDBER-Tabelle ab.</summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Same find-or-create pattern as USERDATZUIDBER_Row, against
                        ' USERDATAENIDBERTable: the first row whose REFPKEY equals PKEY, or a new
                        ' row added with a GUID key.
                        Dim USERDATAENIDBER As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = USERDATAENIDBER.IndexContainer.GetIndex(USERDATAENIDBER.REFPKEYColumn).Rows(PKEY)
                        ' A non-zero count returns the first match; zero falls through to creating
                        ' and adding a row.
                        If rows.Count Then Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Dim USERDATAENIDBERRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER.NewRow
                        USERDATAENIDBERRow.PKEY = Guid.NewGuid().ToString("N")
                        USERDATAENIDBERRow.REFPKEY = PKEY
                        USERDATAENIDBER.AddRow(USERDATAENIDBERRow)
                        Return USERDATAENIDBERRow
                    End Get
                End Property

                ''' <summary>Eigenschaft für LastModifiedBy</summary>
                Public Property LastModifiedBy() As String
                    Get
                        ' Reading can create the USERDATAENIDBER child row, as with Author.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Same rule as the Author setter: a value is written only if it differs,
                        ' and then to both VALUEDB and VALUE on one resolved row.
                        With USERDATAENIDBER_Row
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Eigenschaft für LastModifiedBy</summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        ' Equals LastModifiedBy unless VALUE was written by other code or loaded
                        ' that way.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>Ruft die zugehörige Zeile der AFBR-Tabelle ab.</summary>
                Public ReadOnly Property AFBR_Row() As AFBRTable.AFBRRow
                    Get
                        ' Find-or-create for the AFBR child row. The same AFBRTable backs the
                        ' AFBR_ columns of LANDView.
                        Dim AFBR As AFBRTable = GetSafeChildTableProperties("AFBR")
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = AFBR.IndexContainer.GetIndex(AFBR.REFPKEYColumn).Rows(PKEY)
                        ' When several AFBR rows share this REFPKEY, only the first one is used.
                        If rows.Count Then Return DirectCast(rows(0), AFBRTable.AFBRRow)
                        Dim AFBRRow As AFBRTable.AFBRRow = AFBR.NewRow
                        AFBRRow.PKEY = Guid.NewGuid().ToString("N")
                        AFBRRow.REFPKEY = PKEY
                        AFBR.AddRow(AFBRRow)
                        Return AFBRRow
                    End Get
                End Property

                ''' <summary>Eigenschaft für AFBR</summary>
                Public Property AFBR() As String
                    Get
                        ' Raw value from VALUEDB, which LANDRowView exposes as AFBR_VALUEDB with
                        ' the display name "AFBR".
                        Return AFBR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' A new AFBR value resets the dependent columns. Example: changing VALUEDB
                        ' from "A" to "B" sets VALUEDB and VALUE to "B" and sets VALUE1, VALUE2
                        ' and VALUE3 to Nothing. Setting "B" again changes nothing.
                        With AFBR_Row
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 to VALUE3 back the view columns AFBR_DETERMINEPATTERN,
                                ' AFBR_BESCHREIBUNG and AFBR_BUILDPATTERN, so those read as
                                ' Nothing after the AFBR value changes here.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>Eigenschaft für AFBR</summary>
                Public ReadOnly Property AFBR_DESC() As String
                    Get
                        ' Text from VALUE, which LANDRowView exposes as AFBR_VALUE with the
                        ' display name "AFBR_DESC".
                        Return AFBR_Row.VALUE
                    End Get
                End Property
            End Class


        End Class

        ''' <summary>
        ''' Child table of LANDTable matched on REFPKEY; LANDRow uses its first matching row for
        ''' Author. Its column set is the same as USERDATAENIDBERTable's, and only the table name
        ''' differs.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key. InitRow fills it from the row identifier, and LANDRow's accessor then
            ''' overwrites it with a GUID string when it creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent LAND row's PKEY and forms the child side of relation
            ''' "LAND_USERDATZUIDBER". LANDRow looks up rows through an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is declared with default 0; every other column
            ''' here defaults to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Constructor with columns but no parent table, used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by LANDTable.CreateChildTables with that table as parent. Columns are added
            ''' before InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As LANDTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Erstellt eine Kopie dieser Tabelle (EmptyRowTable).</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the parentless constructor before InitClone processes it.
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>Erstellt aus der Spalten-Quelle der Tabelle alle Spalten dieser Row-Ansicht.</summary>
            Protected Sub AddColumns()
                ' The order of these Add calls sets the column order, starting with the key
                ' columns.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>Diese Funktion setzt die Standart-Werte einer neuen Row.</summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The child primary key starts as the row's RowIdentifier, unlike LANDTable, which
                ' uses the shared initial key value.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>Erstellt eine neue Zeile in der Tabelle und fügt sie der Collection hinzu.</summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row and runs InitRow on it, so PKEY is set on return.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>Zeigt den Typ der Zeilen.</summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>Die Art der Tabelle: Teil einer Zweigstelle, Teil eines Datenbankobjektes oder normales Model.</summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' DBObject separates this child table from LANDTable, which reports Normal.
                    Return PatConstants.enumTableKind.DBObject
                End Get
            End Property


            ''' <summary>
            ''' Typed row for USERDATZUIDBERTable. Every property casts _container to
            ''' USERDATZUIDBERTable, so the row must belong to that table.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor; the underlying column is declared with default 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by LANDRow.Author and returned by Author_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Field that LANDRow.Author reads, and that its setter compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same shape as USERDATZUIDBERTable under the table name USERDATAENIDBER; LANDRow uses its
        ''' first matching row for LastModifiedBy.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Primary key, set from the row identifier and replaced by a GUID string when LANDRow
            ''' creates the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent LAND PKEY; it is the child side of relation "LAND_USERDATAENIDBER".
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by LANDTable.CreateChildTables, which passes itself as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As LANDTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Erstellt eine Kopie dieser Tabelle (EmptyRowTable).</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>Erstellt aus der Spalten-Quelle der Tabelle alle Spalten dieser Row-Ansicht.</summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>Diese Funktion setzt die Standart-Werte einer neuen Row.</summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Starts the key at RowIdentifier, as the other two child tables do.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>Erstellt eine neue Zeile in der Tabelle und fügt sie der Collection hinzu.</summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>Zeigt den Typ der Zeilen.</summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>Die Art der Tabelle: Teil einer Zweigstelle, Teil eines Datenbankobjektes oder normales Model.</summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Reports DBObject, like the other child tables.
                    Return PatConstants.enumTableKind.DBObject
                End Get
            End Property


            ''' <summary>
            ''' Typed row for USERDATAENIDBERTable; each accessor casts _container to that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by LANDRow.LastModifiedBy and returned by
                ''' LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the LastModifiedBy setter.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table of LANDTable that holds the AFBR detail. It has the VALUE columns of the
        ''' USERDAT tables but none of their ID columns, plus VALUE1 to VALUE3, which LANDView
        ''' exposes under their own names.
        ''' </summary>
        Public Class AFBRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Text returned by LANDRow.AFBR_DESC and shown as AFBR_VALUE in the view.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' Raw value that the LANDRow.AFBR getter returns and its setter compares before
            ''' writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE3 start as Nothing and are set back to Nothing whenever LANDRow.AFBR
            ''' changes VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)

            ''' <summary>
            ''' Parentless constructor used by Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AFBR")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called by LANDTable.CreateChildTables. The relation "LAND_AFBR" is added afterwards
            ''' by the LANDTable constructor, once this table exists.
            ''' </summary>
            Public Sub New(ByVal parentTable As LANDTable)
                MyBase.New("AFBR", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>Erstellt eine Kopie dieser Tabelle (EmptyRowTable).</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the parentless constructor before InitClone processes it.
                Return InitClone(New AFBRTable)
            End Function

            ''' <summary>Erstellt aus der Spalten-Quelle der Tabelle alle Spalten dieser Row-Ansicht.</summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' Each extra column is tagged under the key "ColFunction" right after it is added:
                ' VALUE1 with DESC1, VALUE2 with DESC2 and VALUE3 with DESC3. Only these three
                ' columns carry the tag in this table.
                VALUE1Column.ExtendedProperties("ColFunction") = "DESC1"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "DESC2"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "DESC3"
            End Sub

            ''' <summary>Diese Funktion setzt die Standart-Werte einer neuen Row.</summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key starts at RowIdentifier; LANDRow.AFBR_Row replaces it with a GUID when
                ' it creates the row.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>Erstellt eine neue Zeile in der Tabelle und fügt sie der Collection hinzu.</summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Builds the typed row and runs InitRow on it, so PKEY is set on return.
                Return InitRow(New AFBRRow(Me))
            End Function

            ''' <summary>Zeigt den Typ der Zeilen.</summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(AFBRRow)
                End Get
            End Property

            ''' <summary>Die Art der Tabelle: Teil einer Zweigstelle, Teil eines Datenbankobjektes oder normales Model.</summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Reports DBObject, like the other child tables.
                    Return PatConstants.enumTableKind.DBObject
                End Get
            End Property


            ''' <summary>
            ''' Typed AFBR row. VALUE1 to VALUE3 are the columns that the LANDRow.AFBR setter
            ''' clears.
            ''' </summary>
            Public Class AFBRRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AFBRTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, AFBRTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared with the incoming value by LANDRow.AFBR; that setter writes only when
                ''' the two differ.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs the view column AFBR_DETERMINEPATTERN.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUE1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs the view column AFBR_BESCHREIBUNG.
                ''' </summary>
                Public Property VALUE2() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUE2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs the view column AFBR_BUILDPATTERN.
                ''' </summary>
                Public Property VALUE3() As String
                    Get
                        Return [Get](DirectCast(_container, AFBRTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, AFBRTable).VALUE3Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>Zeile der Interfacetabelle</summary>
        Public Class LANDRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Row view for LANDView. Each property resolves its column through the owning
            ''' LANDView, so _container must be a LANDView and its columns must already be created.
            ''' DisplayName supplies the label, which can differ from the property name.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property LAND_BEZEICHNUNG() As String
                Get
                    ' Reads through the view column that wraps LANDTable.BEZEICHNUNGColumn.
                    Return [Get](Of String)(CType(_container, LANDView).LAND_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).LAND_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <DisplayName("PKEY")>
            Public Property LAND_PKEY() As String
                Get
                    ' Reads through the view column that wraps LANDTable.PKEYColumn.
                    Return [Get](Of String)(CType(_container, LANDView).LAND_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).LAND_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "AFBR_DESC" because it holds AFBRTable VALUE, the same text that
            ''' LANDRow.AFBR_DESC returns.
            ''' </summary>
            <DisplayName("AFBR_DESC")>
            Public Property AFBR_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes go straight to AFBR VALUE; VALUEDB is not touched.
                    [Set](Of String)(CType(_container, LANDView).AFBR_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label "AFBR_VALUE1" names the base column VALUE1 behind this property. The next
            ''' two labels name VALUE2 and VALUE3 in the same way.
            ''' </summary>
            <DisplayName("AFBR_VALUE1")>
            Public Property AFBR_DETERMINEPATTERN() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_DETERMINEPATTERNColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_DETERMINEPATTERNColumn, value)
                End Set
            End Property

            <DisplayName("AFBR_VALUE2")>
            Public Property AFBR_BESCHREIBUNG() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_BESCHREIBUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_BESCHREIBUNGColumn, value)
                End Set
            End Property

            <DisplayName("AFBR_VALUE3")>
            Public Property AFBR_BUILDPATTERN() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_BUILDPATTERNColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_BUILDPATTERNColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "AFBR" to match LANDRow.AFBR, which reads the same VALUEDB column. A write
            ''' here sets only VALUEDB: VALUE is not copied and VALUE1 to VALUE3 are not cleared,
            ''' unlike the LANDRow.AFBR setter.
            ''' </summary>
            <DisplayName("AFBR")>
            Public Property AFBR_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backed by AFBRTable VALUEFIC; its label matches the property name.
            ''' </summary>
            <DisplayName("AFBR_VALUEFIC")>
            Public Property AFBR_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("AFBR_VALUEINFOCONDPARAM")>
            Public Property AFBR_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Backed by AFBRTable VALUEQMODE. Like AFBR_VALUEFIC and AFBR_VALUEINFOCONDPARAM, its
            ''' label matches its name.
            ''' </summary>
            <DisplayName("AFBR_VALUEQMODE")>
            Public Property AFBR_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, LANDView).AFBR_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, LANDView).AFBR_VALUEQMODEColumn, value)
                End Set
            End Property


        End Class


    End Class
End Namespace
