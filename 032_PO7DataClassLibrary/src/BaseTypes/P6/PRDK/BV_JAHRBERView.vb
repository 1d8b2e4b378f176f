' Maps a parent entry table and its three child value tables into one flat, typed view.
' BV_JAHRBERTable holds PKEY, REFPKEY and IDX, builds the JAHRBER, WÄHSLBER and BETRAGBER child
' tables, and links each child's REFPKEY to its own PKEY. Its row type reaches each child through
' an accessor that returns the first child row whose REFPKEY equals the parent's PKEY, or creates
' and adds one if none exists. BV_JAHRBERView exposes five value columns from each child table as
' fifteen string columns, and BV_JAHRBERRowView reads and writes them through the view's column
' fields. The child tables must exist before the relations are created, and the view's column
' fields hold Nothing until CreateColumns has run.
Imports PatConstants
Imports ObroFen
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common

Namespace BaseTypes.P6.PRDK

    ''' <summary>
    ''' Ansicht (Sicht) auf die Tabelle [BV_JAHRBER]
    ''' </summary>
    Partial Public Class BV_JAHRBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column share Columns"

        ''' <summary>
        ''' The fifteen protected column fields form three groups of five, one group per child
        ''' table, each in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. Only
        ''' CreateColumns assigns them, so they stay Nothing until it has run, and the accessors and
        ''' every BV_JAHRBERRowView property read them through this view.
        ''' </summary>
        Protected _JAHRBER_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the view column over JAHRBER's VALUEFIC. BV_JAHRBERRowView shows it under the
        ''' display name "JAHRBER_VALUEFIC".
        ''' </summary>
        Protected _JAHRBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _JAHRBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _JAHRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the view column over JAHRBER's VALUEDB, the same table column that the table
        ''' row's JAHR property reads and writes. _JAHRBER_VALUEColumn covers VALUE, which JAHR_DESC
        ''' returns.
        ''' </summary>
        Protected _JAHRBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The WÄHSLBER group repeats the JAHRBER layout. On the table row, its VALUEDB pairs with
        ''' the WÄHSL property and its VALUE pairs with WÄHSL_DESC.
        ''' </summary>
        Protected _WÄHSLBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _WÄHSLBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _WÄHSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _WÄHSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the view column over WÄHSLBER's VALUEDB; the row view shows it under the bare
        ''' display name "WÄHSLBER".
        ''' </summary>
        Protected _WÄHSLBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The BETRAGBER group repeats the same five-column layout. On the table row, its VALUEDB
        ''' pairs with BETRAG and its VALUE pairs with BETRAG_DESC.
        ''' </summary>
        Protected _BETRAGBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _BETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the last column field. A new column for a child table needs a field here, a line
        ''' in CreateColumns, an accessor and a row view property.
        ''' </summary>
        Protected _BETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds an unfiltered view over a whole BV_JAHRBERTable. BV_JAHRBERTable.CreateView picks
        ''' this overload when it gets no parent row.
        ''' </summary>
        Public Sub New(mt As BV_JAHRBERTable)
            ' Every constructor of this view passes the same name "PRDK_BV_JAHRBER" to the base,
            ' which matches the relation name the remarks give as valid.
            MyBase.New("PRDK_BV_JAHRBER", mt)
        End Sub

        ''' <summary>
        ''' Für relationierte Instanzen (aufruf muss ein via Relation gefilterter Record sein!)
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        ''' <remarks>Valid relationname is: PRDK_BV_JAHRBER</remarks>
        Public Sub New(parentRow As PRDKView.PRDKRowView, relation As ObroFen.Data.ModelRelation)
            ' CreateView picks this overload when the parent row is a PRDKRowView. The view is
            ' then bound to that parent row through the given relation rather than to the whole
            ' table.
            MyBase.New("PRDK_BV_JAHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Create a new instance of this type for a specified parent row in a relation
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        ''' <remarks>Valid relationname is: PRDK_BV_JAHRBER</remarks>
        Public Sub New(parentRow As PRDKView.PRDKTable.PRDKRow, relation As ObroFen.Data.ModelRelation)
            ' This overload is the counterpart for a raw PRDKRow instead of its row view;
            ' CreateView chooses it when the parent row is of that type.
            MyBase.New("PRDK_BV_JAHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Für relationierte Instanzen (aufruf muss ein via Relation gefilterter Record sein!)
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        ''' <remarks>Valid relationname is: PRDK_BV_JAHRBER</remarks>
        Public Sub New(parentRow As BV_JAHRBERView.BV_JAHRBERRowView, relation As ObroFen.Data.ModelRelation)
            ' CreateView chooses this overload when the parent is itself a BV_JAHRBERRowView. The
            ' same view type can therefore hang below one of its own rows through a relation.
            MyBase.New("PRDK_BV_JAHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Create a new instance of this type for a specified parent row in a relation
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        ''' <remarks>Valid relationname is: PRDK_BV_JAHRBER</remarks>
        Public Sub New(parentRow As BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow, relation As ObroFen.Data.ModelRelation)
            ' This overload handles a parent that is a raw BV_JAHRBERRow, the last typed case
            ' CreateView handles before falling back to the base.
            MyBase.New("PRDK_BV_JAHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Create the view columns
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The child tables are fetched from _tables by name and cast to their typed classes.
            ' DirectCast throws InvalidCastException if an entry holds another type. The keys are
            ' the same strings the child table constructors pass to their base.
            Dim JAHRBER_Table As JAHRBERTable
            JAHRBER_Table = DirectCast(_tables("JAHRBER"), JAHRBERTable)
            Dim WÄHSLBER_Table As WÄHSLBERTable
            WÄHSLBER_Table = DirectCast(_tables("WÄHSLBER"), WÄHSLBERTable)
            Dim BETRAGBER_Table As BETRAGBERTable
            BETRAGBER_Table = DirectCast(_tables("BETRAGBER"), BETRAGBERTable)
            ' Each view column gets its own name, built as child table name, underscore, source
            ' column name, plus the source column object from the child table. The two trailing
            ' arguments are Nothing for every column.
            _JAHRBER_VALUEColumn = New ModelColumn(Of String, String)("JAHRBER_VALUE", JAHRBER_Table.VALUEColumn, Nothing, Nothing)
            ' The field and the Columns entry are the same instance, so the accessor and the row
            ' view address exactly the column the view holds. Columns are added in the order of
            ' these calls: JAHRBER first, then WÄHSLBER, then BETRAGBER.
            Columns.Add(_JAHRBER_VALUEColumn)
            _JAHRBER_VALUEFICColumn = New ModelColumn(Of String, String)("JAHRBER_VALUEFIC", JAHRBER_Table.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_JAHRBER_VALUEFICColumn)
            _JAHRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("JAHRBER_VALUEQMODE", JAHRBER_Table.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_JAHRBER_VALUEQMODEColumn)
            _JAHRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("JAHRBER_VALUEINFOCONDPARAM", JAHRBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_JAHRBER_VALUEINFOCONDPARAMColumn)
            ' JAHRBER_VALUEDB is sourced from VALUEDBColumn, the value the table row exposes as
            ' JAHR.
            _JAHRBER_VALUEDBColumn = New ModelColumn(Of String, String)("JAHRBER_VALUEDB", JAHRBER_Table.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_JAHRBER_VALUEDBColumn)
            ' The WÄHSLBER group must take every source column from WÄHSLBER_Table. All three
            ' child tables have columns with identical names and types, so a source taken from
            ' another table would still compile and would map the wrong data.
            _WÄHSLBER_VALUEColumn = New ModelColumn(Of String, String)("WÄHSLBER_VALUE", WÄHSLBER_Table.VALUEColumn, Nothing, Nothing)
            Columns.Add(_WÄHSLBER_VALUEColumn)
            _WÄHSLBER_VALUEFICColumn = New ModelColumn(Of String, String)("WÄHSLBER_VALUEFIC", WÄHSLBER_Table.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_WÄHSLBER_VALUEFICColumn)
            _WÄHSLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("WÄHSLBER_VALUEQMODE", WÄHSLBER_Table.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_WÄHSLBER_VALUEQMODEColumn)
            _WÄHSLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("WÄHSLBER_VALUEINFOCONDPARAM", WÄHSLBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_WÄHSLBER_VALUEINFOCONDPARAMColumn)
            ' WÄHSLBER_VALUEDB is the view side of the table row's WÄHSL property.
            _WÄHSLBER_VALUEDBColumn = New ModelColumn(Of String, String)("WÄHSLBER_VALUEDB", WÄHSLBER_Table.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_WÄHSLBER_VALUEDBColumn)
            ' The BETRAGBER group takes its five source columns from BETRAGBER_Table, in the same
            ' order as the two groups above.
            _BETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGBER_VALUE", BETRAGBER_Table.VALUEColumn, Nothing, Nothing)
            Columns.Add(_BETRAGBER_VALUEColumn)
            _BETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGBER_VALUEFIC", BETRAGBER_Table.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_BETRAGBER_VALUEFICColumn)
            _BETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGBER_VALUEQMODE", BETRAGBER_Table.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_BETRAGBER_VALUEQMODEColumn)
            _BETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGBER_VALUEINFOCONDPARAM", BETRAGBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BETRAGBER_VALUEINFOCONDPARAMColumn)
            _BETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGBER_VALUEDB", BETRAGBER_Table.VALUEDBColumn, Nothing, Nothing)
            ' After this call the view holds fifteen columns from this method, five per child
            ' table.
            Columns.Add(_BETRAGBER_VALUEDBColumn)
        End Sub

#End Region

#Region "Column Accessors"

        ''' <summary>
        ''' Each accessor returns its field unchanged, so it returns Nothing if called before
        ''' CreateColumns. BV_JAHRBERRowView reaches the view columns only through these accessors.
        ''' </summary>
        Public ReadOnly Property JAHRBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _JAHRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property JAHRBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _JAHRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property JAHRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _JAHRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property JAHRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _JAHRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' This accessor returns the column the row view exposes as JAHRBER_VALUEDB, displayed as
        ''' "JAHRBER".
        ''' </summary>
        Public ReadOnly Property JAHRBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _JAHRBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The WÄHSLBER accessors follow the same pattern, returning the fields CreateColumns
        ''' filled from WÄHSLBER_Table.
        ''' </summary>
        Public ReadOnly Property WÄHSLBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _WÄHSLBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WÄHSLBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _WÄHSLBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WÄHSLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _WÄHSLBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property WÄHSLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _WÄHSLBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WÄHSLBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _WÄHSLBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The BETRAGBER accessors return the fields CreateColumns filled from BETRAGBER_Table.
        ''' </summary>
        Public ReadOnly Property BETRAGBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _BETRAGBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _BETRAGBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _BETRAGBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BETRAGBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _BETRAGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the last accessor; it pairs with BETRAGBER_VALUEDB on the row view.
        ''' </summary>
        Public ReadOnly Property BETRAGBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _BETRAGBER_VALUEDBColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Create  row
        ''' </summary>
        ''' <returns></returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps each inner row handed over by the base in a typed BV_JAHRBERRowView bound to
            ' this view. DirectCast throws InvalidCastException for any inner row that is not a
            ' BV_JAHRBERRow, so the inner rows must come from a BV_JAHRBERTable.
            Return New BV_JAHRBERRowView(Me, DirectCast(innerRow, BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow))
        End Function

#Region "Type Export"

        ''' <summary>
        ''' Type accessors
        ''' </summary>
        ''' <returns></returns>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the row view type, the same type NewRow builds. The nested table's own
                ' RowType reports BV_JAHRBERRow instead.
                Return GetType(BV_JAHRBERView.BV_JAHRBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Typ der Quelle
        ''' </summary>
        ''' <remarks></remarks>
        Public Class BV_JAHRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column of this table created with IsPKey set. Each relation targets
            ''' it from the child tables' REFPKEY, and the child accessors use it as their lookup
            ''' key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' REFPKEY is created and added in both constructors in the same way as PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX is the only integer column here; it is created with 0 where the string columns
            ''' get Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Clone calls this constructor. It builds and adds the three columns and runs
            ''' InitClass, but it creates no child tables and no relations, unlike the public
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_JAHRBER")
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' AddColumns adds the ReadOnly fields to Columns, so it must come after they are
                ' assigned; called earlier, it would add Nothing.
                AddColumns()
                ' InitClass runs last, once every column of this instance exists.
                InitClass()
            End Sub

            ''' <summary>
            ''' Erzeugt eine neue Datentabelle mit Standardeigenschaften
            ''' </summary>
            ''' <param name="parentTable"></param>
            ''' <remarks></remarks>
            Public Sub New(parentTable As PRDKView.PRDKTable)
                ' This is the main constructor, tied to a parent PRDKTable, and its order matters:
                ' columns are created and added first, then the child tables, then the relations
                ' that look up child columns, and InitClass runs last.
                MyBase.New("BV_JAHRBER", parentTable)
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                AddColumns()
                ' The child tables must exist before the CreateRelation calls, because each call
                ' fetches the child's REFPKEY column through Column with the child table name.
                CreateChildTables()
                ' Each relation ties this table's PKEY to one child's REFPKEY, the same key pair
                ' the row accessors query through the REFPKEY index. All three relations pass True
                ' as the last argument.
                CreateRelation("BV_JAHRBER_JAHRBER", Columns.Column("PKEY"), Column("JAHRBER", "REFPKEY"), True)
                CreateRelation("BV_JAHRBER_WÄHSLBER", Columns.Column("PKEY"), Column("WÄHSLBER", "REFPKEY"), True)
                CreateRelation("BV_JAHRBER_BETRAGBER", Columns.Column("PKEY"), Column("BETRAGBER", "REFPKEY"), True)
                ' InitClass runs only after the columns, child tables and relations are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Definiert eine neue Instanz ohne irgendwelche Spalten
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Builds a fresh instance through the protected constructor and hands it to
                ' InitClone. That instance has its own column objects but none of the child tables
                ' or relations the public constructor creates.
                Return InitClone(New BV_JAHRBERTable())
            End Function

            ''' <summary>
            ''' Erzeugt die Spalten dieser Datentabelle
            ''' </summary>
            Protected Sub AddColumns()
                ' The order of these Add calls sets the column order: PKEY, REFPKEY, IDX.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' erzeugt die Kindtabellen dieser Tabelle
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The child tables land in locals that go out of scope when the method returns.
                ' Each receives Me as its parent table, and the relations created afterwards
                ' address them by name.
                Dim JAHRBER_Table As New JAHRBERTable(Me)
                Dim WÄHSLBER_Table As New WÄHSLBERTable(Me)
                Dim BETRAGBER_Table As New BETRAGBERTable(Me)
            End Sub

            ''' <summary>
            ''' Create a view on this table. This produces the correct type of view for this table type.
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' A missing parent row yields an unfiltered view over this table. Each known
                ' parent row type is cast and passed with the relation to the matching view
                ' constructor, and any other type goes to the base implementation.
                If parentRow Is Nothing Then
                    Return New BV_JAHRBERView(Me)
                ElseIf TypeOf parentRow Is PRDKView.PRDKRowView Then
                    Return New BV_JAHRBERView(DirectCast(parentRow, PRDKView.PRDKRowView), parentRelation)
                ElseIf TypeOf parentRow Is PRDKView.PRDKTable.PRDKRow Then
                    Return New BV_JAHRBERView(DirectCast(parentRow, PRDKView.PRDKTable.PRDKRow), parentRelation)
                ElseIf TypeOf parentRow Is BV_JAHRBERView.BV_JAHRBERRowView Then
                    Return New BV_JAHRBERView(DirectCast(parentRow, BV_JAHRBERView.BV_JAHRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow Then
                    Return New BV_JAHRBERView(DirectCast(parentRow, BV_JAHRBERView.BV_JAHRBERTable.BV_JAHRBERRow), parentRelation)
                Else
                    ' Parent rows of any type not listed above get whatever view the base class
                    ' creates.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Definiert eine neue Zeile und setzt die Bas- Columns
            ''' </summary>
            ''' <returns></returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets its primary key column set to its RowIdentifier before it is
                ' returned. The only column here created with IsPKey set is PKEY.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row, runs InitRow on it so the key is set, and returns it as
                ' ModelRowBase. Callers therefore always receive an initialised BV_JAHRBERRow.
                Return DirectCast(InitRow(New BV_JAHRBERRow(Me)), ObroFen.Data.ModelRow)
            End Function

            ''' <summary>
            ''' Type Export
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports the typed row class, the same type NewRow creates.
                    Return GetType(BV_JAHRBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' This table reports EntryTable, while each of its three child tables reports
                    ' ShareTable.
                    Return enumTableKind.EntryTable
                End Get
            End Property

            ''' <summary>
            ''' This typed row reaches each child table through an accessor, and it exposes each
            ''' child's VALUEDB and VALUE as a value property and a _DESC property.
            ''' </summary>
            Public Class BV_JAHRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BV_JAHRBERTable)
                    ' The table passed in becomes the row's container. Every property below casts
                    ' that container back to BV_JAHRBERTable.
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The container is cast to BV_JAHRBERTable on every access, and CType throws
                ''' InvalidCastException if it is another type. The child accessors use this value
                ''' as the REFPKEY they search for.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, BV_JAHRBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BV_JAHRBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This REFPKEY belongs to this row itself and is not involved in looking up the
                ''' child rows.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, BV_JAHRBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BV_JAHRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX reads and writes the integer column, which is created with 0 where the
                ''' string columns get Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, BV_JAHRBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, BV_JAHRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the JAHRBER child row for this parent, and even a plain read changes
                ''' data. Example: with PKEY "p1" and no JAHRBER row whose REFPKEY is "p1", the
                ''' index lookup finds nothing, so a new row is created with a fresh Guid as PKEY
                ''' and "p1" as REFPKEY and is added. The next call finds that row through the index
                ''' and returns it.
                ''' </summary>
                Public ReadOnly Property JAHRBER_Row As JAHRBERTable.JAHRBERRow
                    Get
                        Dim result As JAHRBERTable.JAHRBERRow
                        ' The child table is fetched by name through the base and cast to
                        ' JAHRBERTable; DirectCast throws InvalidCastException if it is another
                        ' type.
                        Dim childtable = DirectCast(MyBase.GetSafeChildTableProperties("JAHRBER"), JAHRBERTable)
                        ' access the ForeignKey indexContainer and select rows with that keyvalue
                        Dim rows = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)
                        ' rows.Count is an Integer tested as a Boolean, so any nonzero count takes
                        ' the first row. When duplicates exist, only rows(0) is ever returned by
                        ' this property.
                        If rows.Count Then
                            ' return the first matching row.
                            result = DirectCast(rows(0), JAHRBERTable.JAHRBERRow)
                        Else
                            ' no match, create a new row for the column
                            result = DirectCast(childtable.NewRow(), JAHRBERTable.JAHRBERRow)
                            ' NewRow already set PKEY from RowIdentifier through InitRow; that
                            ' value is replaced here by a Guid in "N" format, which is 32 hex
                            ' digits without hyphens.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is set before AddRow, so the new row joins the table with
                            ' this parent's key, the same key the next lookup queries through the
                            ' REFPKEY index.
                            result.REFPKEY = Me.PKEY
                            ' and add it
                            childtable.AddRow(result)
                        End If
                        ' Either branch returns a row, so callers such as JAHR and JAHR_DESC never
                        ' receive Nothing from this accessor.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child row's VALUEDB and creates the child row on first
                ''' access. The setter writes only when CommonFunctions.Compare.String returns False
                ''' for the stored VALUEDB and the new value. Example: after setting "A", both JAHR
                ''' and JAHR_DESC return "A".
                ''' </summary>
                Public Property JAHR As String
                    Get
                        ' The getter goes through JAHRBER_Row, so reading JAHR on a parent without
                        ' a JAHRBER row adds one, whose VALUEDB has not been set by this code.
                        Return JAHRBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block evaluates JAHRBER_Row once, so the comparison and both
                        ' writes act on the same child row.
                        With JAHRBER_Row
                            ' When Compare.String returns True, neither column is written, so
                            ' VALUE keeps whatever it held before.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is written with the same raw value as VALUEDB, so after
                                ' any change through JAHR, JAHR_DESC returns that value until
                                ' something else writes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE, which the view shows as JAHRBER_VALUE under the
                ''' display name "JAHRBER_DESC". Like JAHR, it creates the child row if none exists.
                ''' </summary>
                Public ReadOnly Property JAHR_DESC As String
                    Get
                        Return JAHRBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' WÄHSLBER_Row follows the JAHRBER_Row pattern against the WÄHSLBER child table:
                ''' it returns the first row whose REFPKEY equals this PKEY, or it creates and adds
                ''' one.
                ''' </summary>
                Public ReadOnly Property WÄHSLBER_Row As WÄHSLBERTable.WÄHSLBERRow
                    Get
                        Dim result As WÄHSLBERTable.WÄHSLBERRow
                        ' The cast throws InvalidCastException if the child table found under
                        ' "WÄHSLBER" is not a WÄHSLBERTable.
                        Dim childtable = DirectCast(MyBase.GetSafeChildTableProperties("WÄHSLBER"), WÄHSLBERTable)
                        ' access the ForeignKey indexContainer and select rows with that keyvalue
                        Dim rows = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)
                        ' Any nonzero count selects rows(0); any further matches are never reached
                        ' through this property.
                        If rows.Count Then
                            ' return the first matching row.
                            result = DirectCast(rows(0), WÄHSLBERTable.WÄHSLBERRow)
                        Else
                            ' no match, create a new row for the column
                            result = DirectCast(childtable.NewRow(), WÄHSLBERTable.WÄHSLBERRow)
                            ' The new row's key from InitRow is overwritten here with a 32-digit
                            ' hyphen-free Guid string.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY links the new row to this parent before it is added, so the
                            ' next lookup with the same PKEY finds it.
                            result.REFPKEY = Me.PKEY
                            ' and add it
                            childtable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Gets or sets the WÄHSLBER child row's VALUEDB, with the same rule as JAHR: the
                ''' setter writes VALUEDB and VALUE together, and only when Compare.String returns
                ''' False.
                ''' </summary>
                Public Property WÄHSL As String
                    Get
                        Return WÄHSLBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block evaluates WÄHSLBER_Row once, so the comparison and both
                        ' writes act on the same row.
                        With WÄHSLBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE mirrors the raw value, so WÄHSL_DESC equals WÄHSL right
                                ' after a change.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' WÄHSL_DESC returns VALUE and, through WÄHSLBER_Row, adds a child row when none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property WÄHSL_DESC As String
                    Get
                        Return WÄHSLBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' BETRAGBER_Row is the third copy of the pattern, here against BETRAGBERTable and
                ''' its REFPKEY index.
                ''' </summary>
                Public ReadOnly Property BETRAGBER_Row As BETRAGBERTable.BETRAGBERRow
                    Get
                        Dim result As BETRAGBERTable.BETRAGBERRow
                        Dim childtable = DirectCast(MyBase.GetSafeChildTableProperties("BETRAGBER"), BETRAGBERTable)
                        ' access the ForeignKey indexContainer and select rows with that keyvalue
                        Dim rows = childtable.IndexContainer.GetIndex(childtable.REFPKEYColumn).Rows(Me.PKEY)
                        ' A nonzero count returns the first match.
                        If rows.Count Then
                            ' return the first matching row.
                            result = DirectCast(rows(0), BETRAGBERTable.BETRAGBERRow)
                        Else
                            ' no match, create a new row for the column
                            result = DirectCast(childtable.NewRow(), BETRAGBERTable.BETRAGBERRow)
                            ' The InitRow key is replaced with a fresh "N"-format Guid.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is set before AddRow so the row is tied to this parent.
                            result.REFPKEY = Me.PKEY
                            ' and add it
                            childtable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Gets or sets the BETRAGBER child row's VALUEDB as a String; the setter writes
                ''' both VALUEDB and VALUE, and only when Compare.String returns False for old and
                ''' new.
                ''' </summary>
                Public Property BETRAG As String
                    Get
                        Return BETRAGBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block evaluates BETRAGBER_Row once, so the comparison and both
                        ' writes act on the same row.
                        With BETRAGBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same raw value, so BETRAG_DESC matches BETRAG
                                ' after a change.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' BETRAG_DESC returns VALUE; reading it creates the BETRAGBER child row if none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property BETRAG_DESC As String
                    Get
                        Return BETRAGBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' JAHRBERTable is a child table with eight columns. It reports ShareTable and builds no
        ''' child tables or relations of its own, and BV_JAHRBERTable links rows to it through
        ''' REFPKEY.
        ''' </summary>
        Public Class JAHRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is flagged IsPKey, so InitRow fills it from RowIdentifier; JAHRBER_Row then
            ''' overwrites it with a Guid.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' REFPKEY holds the parent's PKEY. The parent's accessor queries the index on this
            ''' column and writes it when creating a row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' VALUE is the column that JAHR_DESC returns and that the JAHR setter mirrors.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            ''' <summary>
            ''' VALUEDB is the column that JAHR reads and compares before writing.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Clone uses this constructor; it creates the same eight columns but takes no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("JAHRBER")
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must follow the eight assignments, because it adds the ReadOnly
                ' fields by reference.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Erzeugt eine neue Datentabelle mit Standardeigenschaften
            ''' </summary>
            ''' <param name="parentTable"></param>
            ''' <remarks></remarks>
            Public Sub New(parentTable As BV_JAHRBERView.BV_JAHRBERTable)
                ' This is the constructor BV_JAHRBERTable.CreateChildTables calls, passing itself
                ' as the parent. Both constructors must create the same columns, because the
                ' parent's relation and accessors expect REFPKEY to exist.
                MyBase.New("JAHRBER", parentTable)
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Definiert eine neue Instanz ohne irgendwelche Spalten
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone is built without a parent table; anything else it receives comes from
                ' InitClone.
                Return InitClone(New JAHRBERTable())
            End Function

            ''' <summary>
            ''' Erzeugt die Spalten dieser Datentabelle
            ''' </summary>
            Protected Sub AddColumns()
                ' The order of these Add calls sets the order of the eight columns.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Definiert eine neue Zeile und setzt die Basis - Columns
            ''' </summary>
            ''' <returns></returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The primary key is set from RowIdentifier; a row created through JAHRBER_Row
                ' then gets a Guid in its place.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns an initialised JAHRBERRow whose key is already set.
                Return DirectCast(InitRow(New JAHRBERRow(Me)), ObroFen.Data.ModelRow)
            End Function

            ''' <summary>
            ''' Type Export
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(JAHRBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' ShareTable distinguishes these child tables from the EntryTable parent.
                    Return enumTableKind.ShareTable
                End Get
            End Property

            ''' <summary>
            ''' This typed row has one property per column; each property casts its container to
            ''' JAHRBERTable.
            ''' </summary>
            Public Class JAHRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As JAHRBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' CType throws InvalidCastException if the row's container is not a JAHRBERTable.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, JAHRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the value the parent row exposes as JAHR_DESC and the view exposes as
                ''' JAHRBER_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value the parent row exposes as JAHR and the view exposes as
                ''' JAHRBER_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, JAHRBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, JAHRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' WÄHSLBERTable has the same eight-column layout as JAHRBERTable under the name
        ''' "WÄHSLBER". It is reached from the parent through WÄHSLBER_Row and the
        ''' BV_JAHRBER_WÄHSLBER relation.
        ''' </summary>
        Public Class WÄHSLBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Clone uses this constructor; it creates the eight columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("WÄHSLBER")
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Erzeugt eine neue Datentabelle mit Standardeigenschaften
            ''' </summary>
            ''' <param name="parentTable"></param>
            ''' <remarks></remarks>
            Public Sub New(parentTable As BV_JAHRBERView.BV_JAHRBERTable)
                ' CreateChildTables calls this constructor with the parent BV_JAHRBERTable.
                MyBase.New("WÄHSLBER", parentTable)
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Definiert eine neue Instanz ohne irgendwelche Spalten
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor and is completed by
                ' InitClone.
                Return InitClone(New WÄHSLBERTable())
            End Function

            ''' <summary>
            ''' Erzeugt die Spalten dieser Datentabelle
            ''' </summary>
            Protected Sub AddColumns()
                ' These Add calls fix the column order, matching JAHRBERTable.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Definiert eine neue Zeile und setzt die Basis - Columns
            ''' </summary>
            ''' <returns></returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key is set from RowIdentifier, and WÄHSLBER_Row may overwrite it with a
                ' Guid.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns an initialised WÄHSLBERRow.
                Return DirectCast(InitRow(New WÄHSLBERRow(Me)), ObroFen.Data.ModelRow)
            End Function

            ''' <summary>
            ''' Type Export
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WÄHSLBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Like the other child tables, this one reports ShareTable.
                    Return enumTableKind.ShareTable
                End Get
            End Property

            ''' <summary>
            ''' This typed row casts its container to WÄHSLBERTable on each access.
            ''' </summary>
            Public Class WÄHSLBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As WÄHSLBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, WÄHSLBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE backs WÄHSL_DESC and the view's WÄHSLBER_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs WÄHSL and the view's WÄHSLBER_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, WÄHSLBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, WÄHSLBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' BETRAGBERTable is the third child table with the same eight columns under the name
        ''' "BETRAGBER". It is linked through the BV_JAHRBER_BETRAGBER relation and reached through
        ''' BETRAGBER_Row.
        ''' </summary>
        Public Class BETRAGBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Clone uses this constructor; it builds the columns without a parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BETRAGBER")
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Erzeugt eine neue Datentabelle mit Standardeigenschaften
            ''' </summary>
            ''' <param name="parentTable"></param>
            ''' <remarks></remarks>
            Public Sub New(parentTable As BV_JAHRBERView.BV_JAHRBERTable)
                ' CreateChildTables calls this constructor with the parent BV_JAHRBERTable.
                MyBase.New("BETRAGBER", parentTable)
                'Erzeuge alle Spalten(Columns)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Definiert eine neue Instanz ohne irgendwelche Spalten
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor and is passed through
                ' InitClone.
                Return InitClone(New BETRAGBERTable())
            End Function

            ''' <summary>
            ''' Erzeugt die Spalten dieser Datentabelle
            ''' </summary>
            Protected Sub AddColumns()
                ' These Add calls fix the column order, matching the other two child tables.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Definiert eine neue Zeile und setzt die Basis - Columns
            ''' </summary>
            ''' <returns></returns>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The primary key comes from RowIdentifier and may later be replaced by the Guid
                ' that BETRAGBER_Row assigns.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns an initialised BETRAGBERRow.
                Return DirectCast(InitRow(New BETRAGBERRow(Me)), ObroFen.Data.ModelRow)
            End Function

            ''' <summary>
            ''' Type Export
            ''' </summary>
            ''' <returns></returns>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BETRAGBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' This table reports ShareTable, like the other child tables.
                    Return enumTableKind.ShareTable
                End Get
            End Property

            ''' <summary>
            ''' This typed row casts its container to BETRAGBERTable on each access.
            ''' </summary>
            Public Class BETRAGBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BETRAGBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, BETRAGBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE backs BETRAG_DESC and the view's BETRAGBER_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB backs BETRAG and the view's BETRAGBER_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, BETRAGBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, BETRAGBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Class BV_JAHRBERRowView"

        ''' <summary>
        ''' Typisierte Zeilenansicht für die Tabelle [BV_JAHRBER]
        ''' </summary>
        Partial Public Class BV_JAHRBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each child table's VALUE column is displayed as the table name plus "_DESC", its
            ''' VALUEDB column under the bare table name, and its other three columns under their
            ''' own names.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("JAHRBER_DESC")>
            Public Property JAHRBER_VALUE() As String
                Get
                    ' The getter casts the container to BV_JAHRBERView and reads through its
                    ' accessor; CType throws InvalidCastException if the row view belongs to
                    ' another view type.
                    Return Me.Get(CType(_container, BV_JAHRBERView).JAHRBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' The setter writes only this one view column; unlike JAHR on the table row,
                    ' it does not also change VALUEDB.
                    Me.Set(CType(_container, BV_JAHRBERView).JAHRBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("JAHRBER_VALUEFIC")>
            Public Property JAHRBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).JAHRBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).JAHRBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("JAHRBER_VALUEQMODE")>
            Public Property JAHRBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).JAHRBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).JAHRBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("JAHRBER_VALUEINFOCONDPARAM")>
            Public Property JAHRBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).JAHRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).JAHRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is displayed simply as "JAHRBER", the same value the table row exposes as
            ''' JAHR.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("JAHRBER")>
            Public Property JAHRBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).JAHRBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Setting JAHRBER_VALUEDB writes only this column and leaves JAHRBER_VALUE as
                    ' it was, whereas the table row's JAHR setter writes both.
                    Me.Set(CType(_container, BV_JAHRBERView).JAHRBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The WÄHSLBER properties repeat the JAHRBER pattern against the WÄHSLBER view
            ''' columns; VALUE is displayed as "WÄHSLBER_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("WÄHSLBER_DESC")>
            Public Property WÄHSLBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("WÄHSLBER_VALUEFIC")>
            Public Property WÄHSLBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("WÄHSLBER_VALUEQMODE")>
            Public Property WÄHSLBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("WÄHSLBER_VALUEINFOCONDPARAM")>
            Public Property WÄHSLBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' WÄHSLBER_VALUEDB is displayed as "WÄHSLBER"; setting it does not touch
            ''' WÄHSLBER_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("WÄHSLBER")>
            Public Property WÄHSLBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).WÄHSLBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The BETRAGBER properties are the third group; VALUE is displayed as
            ''' "BETRAGBER_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("BETRAGBER_DESC")>
            Public Property BETRAGBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("BETRAGBER_VALUEFIC")>
            Public Property BETRAGBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("BETRAGBER_VALUEQMODE")>
            Public Property BETRAGBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("BETRAGBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' BETRAGBER_VALUEDB is displayed as "BETRAGBER" and is the view side of the table
            ''' row's BETRAG property.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("BETRAGBER")>
            Public Property BETRAGBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Like the other view setters, this one writes a single column through the
                    ' view and leaves BETRAGBER_VALUE as it was.
                    Me.Set(CType(_container, BV_JAHRBERView).BETRAGBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
