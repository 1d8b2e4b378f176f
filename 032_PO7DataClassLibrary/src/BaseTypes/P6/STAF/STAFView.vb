' Defines the STAF data model on the ObroFen.Data framework. STAFTable holds eleven stored columns
' and owns three child tables: STAFST01 rows, USERDATAENIDBER and USERDATZUIDBER, each tied to the
' parent through its REFPKEY column matched against the parent's PKEY. STAFView exposes the same
' eleven fields as STAF_-prefixed view columns, and STAFRowView wraps each STAFRow so those fields
' can be read and written through the view. Child rows are found through an index on REFPKEY keyed
' by the parent's PKEY, and several row accessors create and add a missing child row, so merely
' reading them can change the data. The public STAFTable constructor must build its child tables
' before it creates the relations that name them.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data

Namespace BaseTypes.P6.STAF
    ''' <summary>
    ''' View over a single STAFTable registered under the name "STAF". It maps each table column to
    ''' a view column and produces STAFRowView objects as its rows.
    ''' </summary>
    Public Class STAFView
        Inherits Specialized.ModelView

        ''' <summary>
        ''' Each view column pairs a "STAF_"-prefixed name with one column of the underlying
        ''' STAFTable. These fields are assigned only in CreateColumns, so they stay Nothing until
        ''' the base class has run that override.
        ''' </summary>
        Protected _STAF_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        Protected _STAF_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _STAF_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _STAF_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _STAF_DATUMBISColumn As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _STAF_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _STAF_PKEYColumn As Generic.ModelColumn(Of String, String)
        Protected _STAF_USERÄN1Column As Generic.ModelColumn(Of String, String)
        Protected _STAF_USERÄN2Column As Generic.ModelColumn(Of String, String)
        Protected _STAF_USERÄN3Column As Generic.ModelColumn(Of String, String)
        Protected _STAF_USERZUColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Convenience entry point that builds a fresh STAFTable for the document, which creates
        ''' its child tables and relations, and then delegates to the table-based constructor.
        ''' </summary>
        Public Sub New(document As STAFDocument)
            Me.New(New STAFTable(document))
        End Sub

        ''' <summary>
        ''' Hands the table to the base view under the key "STAF". CreateColumns later reads it back
        ''' through _tables with that same key, so both strings must stay identical.
        ''' </summary>
        Public Sub New(mt As STAFTable)
            MyBase.New("STAF", mt)
        End Sub

        ''' <summary>
        ''' Builds a view limited by a parent row and relation, for when STAF appears as a related
        ''' view under another row view. The base class does the filtering; this constructor only
        ''' supplies the "STAF" key.
        ''' </summary>
        Public Sub New(parentRow As STAFRowView, relation As ModelRelation)
            MyBase.New("STAF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload, but it takes the parent as a raw STAFTable.STAFRow
        ''' instead of a STAFRowView.
        ''' </summary>
        Public Sub New(parentRow As STAFTable.STAFRow, relation As ModelRelation)
            MyBase.New("STAF", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates one view column per table column and registers each in the view's Columns
        ''' collection. Registration here is alphabetical by view name, while STAFTable.AddColumns
        ''' uses its own order, so code that works by column position must not assume the two
        ''' collections line up.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Looks up the table under the key "STAF", the same key the constructors pass to the
            ' base class. A different key would fail the lookup or the implicit conversion to
            ' STAFTable.
            Dim t As STAFTable = _tables.Value("STAF")

            ' The first constructor argument is the view-facing name, and the second is the table
            ' column whose values the view column reads and writes.
            _STAF_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)(
                "STAF_BEZEICHNUNG", t.BEZEICHNUNGColumn)
            ' A column must be both stored in its field and added to Columns: the field feeds the
            ' typed accessors and STAFRowView, while Columns is the collection the view itself
            ' works with.
            Columns.Add(_STAF_BEZEICHNUNGColumn)
            _STAF_DATUMÄN1Column = New Generic.ModelColumn(Of DateTime, DateTime)(
                "STAF_DATUMÄN1", t.DATUMÄN1Column)
            Columns.Add(_STAF_DATUMÄN1Column)
            _STAF_DATUMÄN2Column = New Generic.ModelColumn(Of DateTime, DateTime)(
                "STAF_DATUMÄN2", t.DATUMÄN2Column)
            Columns.Add(_STAF_DATUMÄN2Column)
            _STAF_DATUMÄN3Column = New Generic.ModelColumn(Of DateTime, DateTime)(
                "STAF_DATUMÄN3", t.DATUMÄN3Column)
            Columns.Add(_STAF_DATUMÄN3Column)
            _STAF_DATUMBISColumn = New Generic.ModelColumn(Of DateTime, DateTime)(
                "STAF_DATUMBIS", t.DATUMBISColumn)
            Columns.Add(_STAF_DATUMBISColumn)
            _STAF_DATUMZUColumn = New Generic.ModelColumn(Of DateTime, DateTime)(
                "STAF_DATUMZU", t.DATUMZUColumn)
            Columns.Add(_STAF_DATUMZUColumn)
            _STAF_PKEYColumn = New Generic.ModelColumn(Of String, String)(
                "STAF_PKEY", t.PKEYColumn)
            Columns.Add(_STAF_PKEYColumn)
            _STAF_USERÄN1Column = New Generic.ModelColumn(Of String, String)(
                "STAF_USERÄN1", t.USERÄN1Column)
            Columns.Add(_STAF_USERÄN1Column)
            _STAF_USERÄN2Column = New Generic.ModelColumn(Of String, String)(
                "STAF_USERÄN2", t.USERÄN2Column)
            Columns.Add(_STAF_USERÄN2Column)
            _STAF_USERÄN3Column = New Generic.ModelColumn(Of String, String)(
                "STAF_USERÄN3", t.USERÄN3Column)
            Columns.Add(_STAF_USERÄN3Column)
            _STAF_USERZUColumn = New Generic.ModelColumn(Of String, String)(
                "STAF_USERZU", t.USERZUColumn)
            Columns.Add(_STAF_USERZUColumn)
        End Sub

        ''' <summary>
        ''' Typed read-only access to the view columns for STAFRowView and outside callers. Each
        ''' returns the field set in CreateColumns, or Nothing if columns have not been created yet.
        ''' </summary>
        Public ReadOnly Property STAF_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _STAF_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property STAF_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _STAF_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property STAF_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _STAF_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property STAF_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _STAF_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property STAF_DATUMBISColumn As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _STAF_DATUMBISColumn
            End Get
        End Property

        Public ReadOnly Property STAF_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _STAF_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property STAF_PKEYColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _STAF_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property STAF_USERÄN1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _STAF_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property STAF_USERÄN2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _STAF_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property STAF_USERÄN3Column As Generic.ModelColumn(Of String, String)
            Get
                Return _STAF_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property STAF_USERZUColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _STAF_USERZUColumn
            End Get
        End Property

        ''' <summary>
        ''' Factory the base view uses to wrap a table row in a row view. The DirectCast throws
        ''' InvalidCastException if the inner row is not a STAFTable.STAFRow, so the view only works
        ''' over STAF rows.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            NewRow = New STAFRowView(Me, DirectCast(innerRow, STAFTable.STAFRow))
        End Function

        ''' <summary>
        ''' Reports STAFRowView as the row type. This has to agree with the type NewRow actually
        ''' builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(STAFRowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage table for STAF rows. It declares the stored columns, marks PKEY as the primary
        ''' key, and in its public constructor creates and links the three child tables that hang
        ''' off each row's PKEY.
        ''' </summary>
        Public Class STAFTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Public read-only column objects that STAFRow and the view use for typed access. They
            ''' are assigned in both constructors, before AddColumns registers them.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN1Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN2Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN3Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERZUColumn As Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMBISColumn As Generic.ModelColumn(Of DateTime)

            ''' <summary>
            ''' Parameterless constructor used only by Clone. It builds and registers the columns
            ''' but creates no child tables and no relations; InitClone in the base class fills in
            ''' the rest of the copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STAF")

                ' IsPKey marks PKEY as the key column. InitRow later writes the initial key
                ' through PrimaryKeyColumn, and child rows point back at this value through
                ' REFPKEY.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                DATUMÄN1Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN2")
                USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New Generic.ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New Generic.ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
                DATUMBISColumn = New Generic.ModelColumn(Of DateTime)("DATUMBIS")

                ' The column fields must be assigned before AddColumns, because AddColumns adds
                ' those fields to Columns and would add Nothing otherwise.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor that attaches the table to a document. It runs a fixed sequence:
            ''' create columns, register them, build the child tables, link them with relations,
            ''' then call InitClass.
            ''' </summary>
            Public Sub New(document As STAFDocument)
                MyBase.New("STAF", document)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                DATUMÄN1Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN1")
                USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1")
                DATUMÄN2Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN2")
                USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2")
                DATUMÄN3Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN3")
                USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3")
                DATUMZUColumn = New Generic.ModelColumn(Of DateTime)("DATUMZU")
                USERZUColumn = New Generic.ModelColumn(Of String)("USERZU")
                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
                DATUMBISColumn = New Generic.ModelColumn(Of DateTime)("DATUMBIS")

                ' Columns must be registered first, because CreateRelation below finds the parent
                ' key with Columns.Column("PKEY").
                AddColumns()

                ' Must run before the CreateRelation calls. Each relation names a child table and
                ' its REFPKEY column, and those tables only exist once CreateChildTables has
                ' constructed them with this table as parent.
                CreateChildTables()

                ' Each relation links parent PKEY to the child's REFPKEY. This is the same pairing
                ' the row accessors rely on when they look up children by PKEY in the REFPKEY
                ' index.
                CreateRelation("STAF_STAFST01", Columns.Column("PKEY"), Me.Column("STAFST01", "REFPKEY"), True)
                CreateRelation("STAF_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("STAF_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass comes last, after columns, child tables and relations are all in
                ' place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a copy built on the parameterless constructor, so any child tables and
            ''' relations the copy has come from InitClone rather than from CreateChildTables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New STAFTable())
            End Function

            ''' <summary>
            ''' Registers the columns in declaration order, starting with PKEY. Both constructors
            ''' call this, so both kinds of instance share one column layout.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(DATUMBISColumn)
            End Sub

            ''' <summary>
            ''' Creates the three child tables, passing Me as the parent. The locals are not used
            ''' afterwards; the child constructors hand this table to their base class, and the
            ''' relations in the public constructor then refer to these tables by name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim stafst01Table As New STAFST01View.STAFST01Table(Me)
                Dim enidberTable As New USERDATAENIDBERTable(Me)
                Dim zuidberTable As New USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Always returns a plain STAFView over this table. The relation and parent row
            ''' arguments are ignored here.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Return New STAFView(Me)
            End Function

            ''' <summary>
            ''' Gives every new STAF row the key value held in initialPrimaryKeyValue. Child tables
            ''' instead copy each row's RowIdentifier, so parent and child rows start with keys from
            ''' different sources.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed STAFRow and passes it through InitRow before returning it. The row
            ''' is only created here; adding it to the table is up to the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New STAFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(STAFRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a BasePatTable, whereas both child tables in this file report
            ''' BatPlugInTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BasePatTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of STAFTable. Each field property reads and writes through the matching
            ''' column on the owning table. The navigation properties find child rows through the
            ''' REFPKEY index and can add missing child rows.
            ''' </summary>
            Public Class STAFRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As STAFTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the value child rows store in REFPKEY and the key every navigation
                ''' property looks up in the index. Changing it on a row that already has children
                ''' leaves those children under the old value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, STAFTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Each field property casts the row's container to STAFTable to reach its column.
                ''' Using one on a row whose container is not a STAFTable throws
                ''' InvalidCastException.
                ''' </summary>
                Public Property DATUMÄN1 As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).DATUMÄN1Column)
                    End Get
                    Set(value As DateTime)
                        Me.[Set](DirectCast(_container, STAFTable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, STAFTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).DATUMÄN2Column)
                    End Get
                    Set(value As DateTime)
                        Me.[Set](DirectCast(_container, STAFTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, STAFTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).DATUMÄN3Column)
                    End Get
                    Set(value As DateTime)
                        Me.[Set](DirectCast(_container, STAFTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, STAFTable).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).DATUMZUColumn)
                    End Get
                    Set(value As DateTime)
                        Me.[Set](DirectCast(_container, STAFTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, STAFTable).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, STAFTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property DATUMBIS As DateTime
                    Get
                        Return Me.Get(DirectCast(_container, STAFTable).DATUMBISColumn)
                    End Get
                    Set(value As DateTime)
                        Me.[Set](DirectCast(_container, STAFTable).DATUMBISColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexer, so callers can write row(i) instead of row.STAFST01_Row(i). It
                ''' returns the STAFST01 child at position rowIndex among the rows whose REFPKEY
                ''' equals this row's PKEY. With ensureRow set, it first appends rows until that
                ''' position exists; without it, a missing position yields Nothing.
                ''' </summary>
                Default Public ReadOnly Property STAFST01_Row(rowIndex As Integer,
                    Optional ensureRow As Boolean = False) As STAFST01View.STAFST01Table.STAFST01Row
                    Get
                        ' Gets the child table by name and casts it to its typed class, so the
                        ' REFPKEY column and the typed rows are available.
                        Dim t = DirectCast(GetSafeChildTableProperties("STAFST01"), STAFST01View.STAFST01Table)
                        ' Looks up this row's children in the index built on REFPKEY, using PKEY
                        ' as the key. The position logic below works on this collection.
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                        ' A position inside the existing children is returned directly, and
                        ' nothing is created.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), STAFST01View.STAFST01Table.STAFST01Row)
                        ElseIf ensureRow Then
                            Dim result As STAFST01View.STAFST01Table.STAFST01Row
                            ' Appends rows until position rowIndex exists and returns the last one
                            ' added. The loop relies on the rows collection growing as t.AddRow
                            ' indexes each new child under this PKEY. Example: with 2 existing
                            ' children and rowIndex 4, it adds rows with IDX 2, 3 and 4; the count
                            ' rises to 5, which ends the loop because 5 > 4, and the row with IDX
                            ' 4 is returned.
                            Do
                                result = DirectCast(t.NewRow, STAFST01View.STAFST01Table.STAFST01Row)
                                ' Each new child gets a fresh GUID written as 32 hex digits
                                ' without hyphens. This replaces the key InitRow gave it.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX is the row's position, taken as the count before the add, so
                                ' appended rows are numbered 0, 1, 2 and so on in order.
                                result.IDX = rows.Count
                                t.AddRow(result)
                            Loop While rows.Count <= rowIndex
                            Return result
                        End If

                        ' Reached only when rowIndex is past the existing children and ensureRow
                        ' is False.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns the same indexed children the indexer uses, typed as STAFST01Row. Unlike
                ''' the indexer, it never creates rows, so it can be empty.
                ''' </summary>
                Public ReadOnly Property STAFST01_Rows As IEnumerable(Of STAFST01View.STAFST01Table.STAFST01Row)
                    Get
                        Dim t = DirectCast(GetSafeChildTableProperties("STAFST01"), STAFST01View.STAFST01Table)
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of STAFST01View.STAFST01Table.STAFST01Row)
                    End Get
                End Property

                ''' <summary>
                ''' Returns the single USERDATAENIDBER child of this row, creating and adding one if
                ''' none exists. Reading this property can therefore add a row to the child table.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim t = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                        ' Only the first match is used; any further children with the same REFPKEY
                        ' are ignored by this accessor.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' The new child is created with a fresh GUID as PKEY and this row's
                            ' PKEY as REFPKEY, which is what the index lookup above matches on
                            ' next time.
                            Dim result = DirectCast(t.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Stores its value in the USERDATAENIDBER child row. Both get and set go through
                ''' USERDATAENIDBER_Row, so either one creates that child if it is missing.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Returns VALUEDB, the raw stored value, rather than VALUE, which
                        ' LastModifiedBy_DESC returns.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        ' With evaluates USERDATAENIDBER_Row once, so the comparison and both
                        ' writes hit the same child row.
                        With USERDATAENIDBER_Row
                            ' Writes only when Compare.String finds the stored VALUEDB and the new
                            ' value differ. Setting the same value again leaves the row untouched,
                            ' and when a write happens, VALUE and VALUEDB are set together.
                            If Not Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE column. The setter above makes it equal to VALUEDB, but code
                ''' that writes VALUE directly can make the two differ.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER child table:
                ''' first match by REFPKEY, otherwise a new child with a GUID key and this row's
                ''' PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim t = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            Dim result = DirectCast(t.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Same behaviour as LastModifiedBy, but backed by the USERDATZUIDBER child row. It
                ''' reads VALUEDB and writes VALUEDB and VALUE together only when the value changes.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        With USERDATZUIDBER_Row
                            If Not Compare.String(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the USERDATZUIDBER child; reading it also creates that child if it is
                ''' missing.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        '********************************************************************************
        Public Class USERDATAENIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' USERDATAENIDBERTable is the child table behind LastModifiedBy. Its rows link to a
            ''' STAF row through REFPKEY, and these fields are the typed column objects used by
            ''' USERDATAENIDBERRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds and registers the columns without
            ''' a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table as a child of the given STAFTable. STAFTable.CreateChildTables
            ''' calls this, and the parent's relation then connects its PKEY to REFPKEY here.
            ''' </summary>
            Public Sub New(parentTable As STAFTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parameterless constructor, so the copy starts without a parent;
            ''' InitClone supplies the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' Registers the columns in declaration order, with PKEY first and REFPKEY second.
            ''' </summary>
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

            ''' <summary>
            ''' Seeds each new row's key from its RowIdentifier. The STAF navigation properties then
            ''' overwrite PKEY with a GUID when they create the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Returns a typed row already passed through InitRow but not yet added; callers such
            ''' as USERDATAENIDBER_Row add it with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as BatPlugInTable, unlike the parent, which reports BasePatTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BatPlugInTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property reads or writes one column through
            ''' the owning table, and the cast throws if the row's container is another table type.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Row key, set to a GUID string when STAFRow creates the row.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent STAF row's PKEY. The REFPKEY index is searched by this value,
                ''' so changing it moves the row to another parent or away from all parents.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column; the STAF navigation code never writes it for this table, so it
                ''' keeps whatever default the column provides.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Value returned by LastModifiedBy_DESC. STAFRow.LastModifiedBy writes it together
                ''' with VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Value returned by LastModifiedBy and the one compared before any write.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        '********************************************************************************
        Public Class USERDATZUIDBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' USERDATZUIDBERTable mirrors USERDATAENIDBERTable column for column but backs Author
            ''' instead of LastModifiedBy. Its rows link to a STAF row through REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds and registers the columns without
            ''' a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Child-table constructor called from STAFTable.CreateChildTables. The parent's
            ''' STAF_USERDATZUIDBER relation links its PKEY to REFPKEY here.
            ''' </summary>
            Public Sub New(parentTable As STAFTable)
                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parameterless constructor, so the copy starts without a parent;
            ''' InitClone supplies the rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable())
            End Function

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

            ''' <summary>
            ''' Seeds the key from RowIdentifier; USERDATZUIDBER_Row replaces it with a GUID when it
            ''' creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as BatPlugInTable, the same kind as USERDATAENIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.BatPlugInTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Each property reads or writes one column through
            ''' the owning table, and the cast throws if the row's container is another table type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Parent STAF PKEY. USERDATZUIDBER_Row finds this row by that value, so only the
                ''' first row with a given REFPKEY is reachable through STAFRow.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column that the STAF navigation code leaves unset for this table.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by Author_DESC, and written together with VALUEDB by the Author setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(newValue As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by Author; its comparison with the new value decides whether the setter
                ''' writes anything.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ' *******************************************************************************
        Partial Public Class STAFRowView
            Inherits ModelRowView

            ''' <summary>
            ''' STAFRowView gives view rows typed properties over STAFView's columns. Each casts the
            ''' row's container to STAFView, so these rows only work inside a STAFView. DisplayName
            ''' drops the STAF_ prefix, so UI that reads System.ComponentModel display names shows
            ''' the plain column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property STAF_BEZEICHNUNG As String
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, STAFView).STAF_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Date-time properties follow the same pattern as the string ones: reads and writes go
            ''' through the view column, which is bound to the matching STAFTable column in
            ''' CreateColumns.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property STAF_DATUMÄN1 As DateTime
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_DATUMÄN1Column)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, STAFView).STAF_DATUMÄN1Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property STAF_DATUMÄN2 As DateTime
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_DATUMÄN2Column)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, STAFView).STAF_DATUMÄN2Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property STAF_DATUMÄN3 As DateTime
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_DATUMÄN3Column)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, STAFView).STAF_DATUMÄN3Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMBIS")>
            Public Property STAF_DATUMBIS As DateTime
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_DATUMBISColumn)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, STAFView).STAF_DATUMBISColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("DATUMZU")>
            Public Property STAF_DATUMZU As DateTime
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_DATUMZUColumn)
                End Get
                Set(value As DateTime)
                    Me.[Set](DirectCast(_container, STAFView).STAF_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Exposes the STAF primary key through the view. Writing it changes the key that
            ''' STAFRow uses to find its child rows.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("PKEY")>
            Public Property STAF_PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, STAFView).STAF_PKEYColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("USERÄN1")>
            Public Property STAF_USERÄN1 As String
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_USERÄN1Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, STAFView).STAF_USERÄN1Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("USERÄN2")>
            Public Property STAF_USERÄN2 As String
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_USERÄN2Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, STAFView).STAF_USERÄN2Column, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("USERÄN3")>
            Public Property STAF_USERÄN3 As String
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_USERÄN3Column)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, STAFView).STAF_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last of the view properties. Adding a column to STAF means updating the table
            ''' fields, both STAFTable constructors, AddColumns, STAFRow, the view fields and
            ''' CreateColumns, the view accessors and this class together.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("USERZU")>
            Public Property STAF_USERZU As String
                Get
                    Return Me.Get(DirectCast(_container, STAFView).STAF_USERZUColumn)
                End Get
                Set(value As String)
                    Me.[Set](DirectCast(_container, STAFView).STAF_USERZUColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
