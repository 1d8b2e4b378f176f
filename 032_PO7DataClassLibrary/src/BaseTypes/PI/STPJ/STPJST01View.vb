' Builds a typed view over the STPJST01 table, together with the table types behind it.
' STPJST01Table holds six columns of its own and, when built under an STPJ parent table, creates
' the ADRSFUNCTION and ADRSID child tables and links their REFPKEY to its PKEY. Each STPJST01Row
' reaches one child row per child table through ADRSFUNCTION_Row and ADRSID_Row, which look the
' child up by REFPKEY and add a new one with a GUID key if none exists, so even reading them can
' add rows. STPJST01View puts the five value columns of both children into ten flat view columns
' in CreateColumns, and STPJST01RowView reads and writes through them. CreateView on the table
' picks the view constructor that fits the runtime type of the parent row.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Data.Collections

Namespace BaseTypes.PI.STPJ

    ''' <summary>
    ''' Provides a view over table: <c>STPJST01</c>.
    ''' </summary>
    Public Class STPJST01View

        Inherits ObroFen.Data.Specialized.ModelView

#Region "Field Data"

        ''' <summary>
        ''' These ten fields hold Nothing until CreateColumns assigns them, and the public
        ''' properties below return them as they are, so reading a column property before
        ''' CreateColumns has run yields Nothing.
        ''' </summary>
        Protected _ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The ADRSID fields mirror the ADRSFUNCTION fields one for one, each bound later to the
        ''' same-named column of the ADRSID child table instead of the ADRSFUNCTION one.
        ''' </summary>
        Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Builds a top-level view straight over a table with no parent row; CreateView on
        ''' STPJST01Table uses this form when it is given no parent row, and then ignores the
        ''' relation argument.
        ''' </summary>
        Public Sub New(ByVal mt As STPJST01Table)
            MyBase.New("STPJ_STPJST01", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row constructors differ only in the parent's declared type and all pass
        ''' the same fixed view name plus the relation to the base; CreateView chooses among them by
        ''' testing the runtime type of the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJView.STPJRowView, ByVal relation As ModelRelation)
            MyBase.New("STPJ_STPJST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As STPJView.STPJTable.STPJRow, ByVal relation As ModelRelation)
            MyBase.New("STPJ_STPJST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A view can also be placed below a row of its own kind, given either as a row view or, in
        ''' the next constructor, as a raw STPJST01Row.
        ''' </summary>
        Public Sub New(ByVal parentRow As STPJST01RowView, ByVal relation As ModelRelation)
            MyBase.New("STPJ_STPJST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As STPJST01Table.STPJST01Row, ByVal relation As ModelRelation)
            MyBase.New("STPJ_STPJST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the column collection for this specialized model view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Fetches both child tables by name from _tables; CType throws InvalidCastException if
            ' an entry is of another type, and if an entry comes back as Nothing the first column
            ' access below throws instead.
            Dim TADRSFUNCTION As ADRSFUNCTIONTable = CType(_tables.Value("ADRSFUNCTION"), ADRSFUNCTIONTable)
            Dim TADRSID As ADRSIDTable = CType(_tables.Value("ADRSID"), ADRSIDTable)

            ' Each view column is named child table name, underscore, column name; for example
            ' ADRSFUNCTION with VALUE gives ADRSFUNCTION_VALUE. This keeps the identically named
            ' columns of the two child tables distinct in one flat column list. The two trailing
            ' Nothing arguments are the same for every column.
            _ADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUE", TADRSFUNCTION.VALUEColumn, Nothing, Nothing)
            ' Columns go in as the five ADRSFUNCTION columns followed by the five ADRSID columns,
            ' so any code that reads this view's columns by position depends on this order.
            Me.Columns.Add(_ADRSFUNCTION_VALUEColumn)

            _ADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEFIC", TADRSFUNCTION.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSFUNCTION_VALUEFICColumn)

            _ADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEQMODE", TADRSFUNCTION.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSFUNCTION_VALUEQMODEColumn)

            _ADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEINFOCONDPARAM", TADRSFUNCTION.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSFUNCTION_VALUEINFOCONDPARAMColumn)

            _ADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEDB", TADRSFUNCTION.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSFUNCTION_VALUEDBColumn)

            ' The ADRSID columns repeat the ADRSFUNCTION pattern against the ADRSID table, with
            ' names prefixed ADRSID_ so they cannot collide with the ones above.
            _ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", TADRSID.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSID_VALUEColumn)

            _ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", TADRSID.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSID_VALUEFICColumn)

            _ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", TADRSID.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSID_VALUEQMODEColumn)

            _ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", TADRSID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSID_VALUEINFOCONDPARAMColumn)

            _ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", TADRSID.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_ADRSID_VALUEDBColumn)

        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Provides a column for: <c>VALUE</c> in table: <c>STPJ_STPJST01.ADRSFUNCTION</c>.
        ''' </summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEColumn() As ModelColumn(Of String, String)
            Get
                ' Returns the field that CreateColumns set; STPJST01RowView reaches every value
                ' through properties like this one.
                Return _ADRSFUNCTION_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEFIC</c> in table: <c>STPJ_STPJST01.ADRSFUNCTION</c>.
        ''' </summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEFICColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEQMODE</c> in table: <c>STPJ_STPJST01.ADRSFUNCTION</c>.
        ''' </summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEINFOCONDPARAM</c> in table: <c>STPJ_STPJST01.ADRSFUNCTION</c>.
        ''' </summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEDB</c> in table: <c>STPJ_STPJST01.ADRSFUNCTION</c>.
        ''' </summary>
        Public ReadOnly Property ADRSFUNCTION_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSFUNCTION_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUE</c> in table: <c>STPJ_STPJST01.ADRSID</c>.
        ''' </summary>
        Public ReadOnly Property ADRSID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                ' From here on, the properties expose the ADRSID half of the view columns in the
                ' same way as the ADRSFUNCTION half above.
                Return _ADRSID_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEFIC</c> in table: <c>STPJ_STPJST01.ADRSID</c>.
        ''' </summary>
        Public ReadOnly Property ADRSID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEFICColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEQMODE</c> in table: <c>STPJ_STPJST01.ADRSID</c>.
        ''' </summary>
        Public ReadOnly Property ADRSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEINFOCONDPARAM</c> in table: <c>STPJ_STPJST01.ADRSID</c>.
        ''' </summary>
        Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Provides a column for: <c>VALUEDB</c> in table: <c>STPJ_STPJST01.ADRSID</c>.
        ''' </summary>
        Public ReadOnly Property ADRSID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _ADRSID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Wraps each inner row of the view as an STPJST01RowView. The CType needs innerRow to be
        ''' an STPJST01Row, and any other row class throws InvalidCastException, so the inner rows
        ''' of this view must come from STPJST01Table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New STPJST01RowView(Me, CType(innerRow, STPJST01Table.STPJST01Row))
        End Function

        ''' <summary>
        ''' Must agree with NewRow above, which always produces STPJST01RowView instances.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(STPJST01RowView)
            End Get
        End Property

#End Region

#Region "Types"

        ''' <summary>
        ''' Represents a table attached to a datacontainer that derived from
        ''' <see cref="STPJST01View"></see>.
        ''' </summary>
        Public Class STPJST01Table

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The parameterless form that Clone uses: it adds the six columns but, unlike the
            ''' parent-table constructor, creates no child tables and no relations, and it has no
            ''' parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("STPJST01")
                ' Both constructors run AddColumns before InitClass. The column fields are
                ' instance initializers and are already set once the base constructor call
                ' returns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table under an STPJ parent. The order matters: the relations below
            ''' look up this table's PKEY column and each child's REFPKEY column, so AddColumns and
            ''' CreateChildTables must both come first.
            ''' </summary>
            Public Sub New(ByVal parentTable As STPJView.STPJTable)
                MyBase.New("STPJST01", parentTable)
                AddColumns()
                CreateChildTables()
                ' Links this row's PKEY to the REFPKEY of each child table, with True passed for
                ' both relations. The children are found by the names "ADRSFUNCTION" and "ADRSID",
                ' which must match the names the child constructors pass to their base.
                MyBase.CreateRelation("STPJST01_ADRSFUNCTION", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSFUNCTION", "REFPKEY"), True)
                MyBase.CreateRelation("STPJST01_ADRSID", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a table clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones by passing a table from the parameterless constructor to InitClone, so
                ' the new table starts with this table's six columns and no parent of its own.
                Return InitClone(New STPJST01Table())
            End Function

            ''' <summary>
            ''' Method for adding columns.
            ''' </summary>
            Protected Sub AddColumns()
                ' Adds the six column objects in a fixed order: PKEY, two user columns, REFPKEY,
                ' REFPKEYMAIN, IDX. Each table instance owns its own column objects, because they
                ' are instance fields.
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(USERDATZUIDBERColumn)
                MyBase.Columns.Add(USERDATAENIDBERColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(REFPKEYMAINColumn)
                MyBase.Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Creates both child tables with Me as parent. The locals are dropped afterwards: the
            ''' children are reached later only by name, through the parent passed to their
            ''' constructors. Being Overridable, a derived table can change which children exist
            ''' before the constructor builds the relations.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim TADRSFUNCTION As ADRSFUNCTIONTable = New ADRSFUNCTIONTable(Me)
                Dim TADRSID As ADRSIDTable = New ADRSIDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor from the runtime type of parentRow. No parent gives a
            ''' top-level view over this table, and each of the four known row types gets its own
            ''' constructor with parentRelation. Each cast matches the TypeOf test just before it,
            ''' so none of these casts can fail.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New STPJST01View(Me)
                ElseIf TypeOf parentRow Is STPJView.STPJRowView Then
                    Return New STPJST01View(CType(parentRow, STPJView.STPJRowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJView.STPJTable.STPJRow Then
                    Return New STPJST01View(CType(parentRow, STPJView.STPJTable.STPJRow), parentRelation)
                ElseIf TypeOf parentRow Is STPJST01RowView Then
                    Return New STPJST01View(CType(parentRow, STPJST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is STPJST01Table.STPJST01Row Then
                    Return New STPJST01View(CType(parentRow, STPJST01Table.STPJST01Row), parentRelation)
                End If
                ' A parent row of any other type is left to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Initializes the new row's values.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stores the row's RowIdentifier in the primary key as soon as the row is made, so
                ' a new row has a key at once. ADRSFUNCTION_Row and ADRSID_Row match children on
                ' PKEY, so changing PKEY later makes those wrappers miss the old children and add
                ' new ones.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates and initializes a typed row. The relation wrappers in STPJST01Row follow
                ' each NewRow on a child table with an explicit AddRow.
                Return InitRow(New STPJST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(STPJST01Row)
                End Get
            End Property

            ''' <summary>
            ''' This table reports MODELTABLE_REF, while the two child tables report MODELTABLE_ENT.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MODELTABLE_REF
                End Get
            End Property

#Region "Columns"

            ''' <summary>
            ''' PKEY is the only column with IsPKey set; the string columns pass Nothing to the
            ''' constructor and IDX passes 0.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns here; this class creates relations
            ''' only from this table's PKEY down to the children, not on these two.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

#End Region

#Region "Nested Types"

            ''' <summary>
            ''' Typed row of STPJST01Table. Every accessor casts _container to STPJST01Table to
            ''' reach that table's column objects, so the row must belong to an STPJST01Table or the
            ''' cast throws.
            ''' </summary>
            Public Class STPJST01Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As STPJST01Table)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                ''' <summary>
                ''' Each accessor passes the table's column object, not a column name, to MyBase.Get
                ''' and MyBase.Set.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, STPJST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, STPJST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return MyBase.Get(CType(_container, STPJST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, STPJST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return MyBase.Get(CType(_container, STPJST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, STPJST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, STPJST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, STPJST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return MyBase.Get(CType(_container, STPJST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, STPJST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer column of this row, and its column is built with 0 where
                ''' the string columns pass Nothing.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(CType(_container, STPJST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, STPJST01Table).IDXColumn, value)
                    End Set
                End Property

#End Region

#Region "Relation Wrappers"

                ''' <summary>
                ''' Returns the one ADRSFUNCTION child row of this row, creating it if needed. It
                ''' fetches the child table, asks its REFPKEY index for rows whose REFPKEY equals
                ''' this PKEY, and returns the first one. If none match, it adds a new child keyed
                ''' by a fresh GUID and linked to this row. A plain read can therefore add a row,
                ''' and if several children match, the rest are ignored.
                ''' </summary>
                Public ReadOnly Property ADRSFUNCTION_Row() As ADRSFUNCTIONTable.ADRSFUNCTIONRow
                    Get
                        Dim TProperties As ADRSFUNCTIONTable = CType(MyBase.GetSafeChildTableProperties("ADRSFUNCTION"), ADRSFUNCTIONTable)
                        ' Uses the index on REFPKEY rather than scanning the rows. A second call
                        ' finds the child added by the first call only if AddRow has put that
                        ' child into this index.
                        Dim R As ModelRowCollection = TProperties.IndexContainer.GetIndex(TProperties.REFPKEYColumn).Rows(Me.PKEY)
                        If (R.Count <> 0) Then
                            Return CType(R(0), ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                        End If
                        Dim result As ADRSFUNCTIONTable.ADRSFUNCTIONRow = CType(TProperties.NewRow, ADRSFUNCTIONTable.ADRSFUNCTIONRow)
                        ' Overwrites PKEY with a 32-digit GUID without hyphens ("N" format), after
                        ' InitRow has already set the primary key from RowIdentifier.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY is set before AddRow, so the row enters the child table already
                        ' pointing at this row's PKEY.
                        result.REFPKEY = PKEY
                        TProperties.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the child's VALUEDB as a plain string. Because it goes through
                ''' ADRSFUNCTION_Row, even reading it on a row without a child first adds one.
                ''' </summary>
                Public Property ADRSFUNCTION() As String
                    Get
                        Return ADRSFUNCTION_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates ADRSFUNCTION_Row once, so the comparison and both writes
                        ' hit the same child row, which is created first if missing.
                        With ADRSFUNCTION_Row
                            ' Writes only when Compare.String reports a difference. The new text
                            ' then goes into both VALUEDB and VALUE, so any separate description
                            ' in VALUE is replaced. For example, with VALUEDB "B" and VALUE "Bee",
                            ' assigning "C" leaves both as "C", while an assignment Compare.String
                            ' treats as equal to "B" keeps "Bee".
                            If CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the child's VALUE, which the ADRSFUNCTION setter overwrites with the raw
                ''' value on each change. Like the getter above, it adds the child row if none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property ADRSFUNCTION_DESC() As String
                    Get
                        Return ADRSFUNCTION_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create logic as ADRSFUNCTION_Row, against the ADRSID child table.
                ''' The two children are looked up and created independently, so either can exist
                ''' without the other.
                ''' </summary>
                Public ReadOnly Property ADRSID_Row() As ADRSIDTable.ADRSIDRow
                    Get
                        Dim TProperties As ADRSIDTable = CType(MyBase.GetSafeChildTableProperties("ADRSID"), ADRSIDTable)
                        Dim R As ModelRowCollection = TProperties.IndexContainer.GetIndex(TProperties.REFPKEYColumn).Rows(Me.PKEY)
                        If (R.Count <> 0) Then
                            Return CType(R(0), ADRSIDTable.ADRSIDRow)
                        End If
                        Dim result As ADRSIDTable.ADRSIDRow = CType(TProperties.NewRow, ADRSIDTable.ADRSIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        TProperties.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Same rule as ADRSFUNCTION: a change, as judged by Compare.String, is copied into
                ''' both VALUEDB and VALUE of the ADRSID child, and an equal value writes nothing.
                ''' </summary>
                Public Property ADRSID() As String
                    Get
                        Return ADRSID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With ADRSID_Row
                            If CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the ADRSID child's VALUE and, like every ADRSID wrapper here, adds the
                ''' child row if it is missing.
                ''' </summary>
                Public ReadOnly Property ADRSID_DESC() As String
                    Get
                        Return ADRSID_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Contains code generated for table: <c>STPJ_STPJST01.ADRSFUNCTION</c>.
        ''' </summary>
        Public Class ADRSFUNCTIONTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless form that Clone uses; it attaches to no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSFUNCTION")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Child constructor: the base call attaches this table to the given STPJST01Table
            ''' under the name "ADRSFUNCTION". STPJST01Table.CreateChildTables calls it before the
            ''' parent builds its relation on this table's REFPKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As STPJST01Table)
                MyBase.New("ADRSFUNCTION", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a table clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones through the parameterless constructor, so the clone has the eight columns
                ' but no parent table.
                Return InitClone(New ADRSFUNCTIONTable())
            End Function

            ''' <summary>
            ''' Method for adding columns.
            ''' </summary>
            Protected Sub AddColumns()
                ' Unlike the parent table, the order here is PKEY, REFPKEY and IDX, then the five
                ' value columns that STPJST01View exposes.
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Initializes the new row's values.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Gives a new row its RowIdentifier as key. STPJST01Row.ADRSFUNCTION_Row then
                ' replaces that key with a GUID for the rows it creates.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSFUNCTIONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSFUNCTIONRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports MODELTABLE_ENT, while the parent STPJST01Table reports MODELTABLE_REF.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MODELTABLE_ENT
                End Get
            End Property

#Region "Columns"

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the owning STPJST01 row's PKEY. Both the parent's relation and the
            ''' index lookup in ADRSFUNCTION_Row match on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE and VALUEDB are written together by the parent row's ADRSFUNCTION setter,
            ''' which reads VALUEDB back as the value and VALUE as the description.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Nested Types"

            ''' <summary>
            ''' Typed row of ADRSFUNCTIONTable. Its accessors cast _container to ADRSFUNCTIONTable,
            ''' so the row must belong to that table.
            ''' </summary>
            Public Class ADRSFUNCTIONRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSFUNCTIONTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column that STPJST01Row.ADRSFUNCTION compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSFUNCTIONTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSFUNCTIONTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Contains code generated for table: <c>STPJ_STPJST01.ADRSID</c>.
        ''' </summary>
        Public Class ADRSIDTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless form that Clone uses; it attaches to no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSID")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Child constructor called from STPJST01Table.CreateChildTables; the base call
            ''' registers this table under the name "ADRSID" that the parent's relation and
            ''' ADRSID_Row look up.
            ''' </summary>
            Public Sub New(ByVal parentTable As STPJST01Table)
                MyBase.New("ADRSID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a table clone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSIDTable())
            End Function

            ''' <summary>
            ''' Method for adding columns.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Initializes the new row's values.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Sets the primary key from RowIdentifier; ADRSID_Row then overwrites PKEY with a
                ' GUID for the rows it creates.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports MODELTABLE_ENT, like ADRSFUNCTIONTable and unlike the parent's
            ''' MODELTABLE_REF.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MODELTABLE_ENT
                End Get
            End Property

#Region "Columns"

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the owning STPJST01 row's PKEY and is what ADRSID_Row searches on
            ''' through the index.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Nested Types"

            ''' <summary>
            ''' Typed row of ADRSIDTable. Every accessor casts _container to ADRSIDTable to reach
            ''' the column objects.
            ''' </summary>
            Public Class ADRSIDRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As ADRSIDTable)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, ADRSIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column that STPJST01Row.ADRSID compares against, and it is
                ''' written together with VALUE on each change.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return MyBase.Get(CType(_container, ADRSIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, ADRSIDTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Represents a row contained in <see cref="STPJST01View"></see>.
        ''' </summary>
        Partial Public Class STPJST01RowView

            Inherits ObroFen.Data.ModelRowView

#Region "Columns"

            ''' <summary>
            ''' DisplayName differs from the property name only for the VALUE and VALUEDB columns.
            ''' ADRSFUNCTION_VALUE shows as ADRSFUNCTION_DESC and ADRSFUNCTION_VALUEDB as
            ''' ADRSFUNCTION, matching the STPJST01Row wrappers that read those same child columns.
            ''' </summary>
            <DisplayName("ADRSFUNCTION_DESC")>
            Public Property ADRSFUNCTION_VALUE() As String
                Get
                    ' Casts _container to STPJST01View to reach the view column that CreateColumns
                    ' bound to the child's VALUE column, so this row view must belong to an
                    ' STPJST01View.
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEColumn)
                End Get
                Set(value As String)
                    ' The value goes to this one view column only. The compare-and-copy step of
                    ' STPJST01Row.ADRSFUNCTION is not applied here, so setting it through the view
                    ' does not touch ADRSFUNCTION_VALUEDB.
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own names as display names.
            ''' </summary>
            <DisplayName("ADRSFUNCTION_VALUEFIC")>
            Public Property ADRSFUNCTION_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("ADRSFUNCTION_VALUEQMODE")>
            Public Property ADRSFUNCTION_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("ADRSFUNCTION_VALUEINFOCONDPARAM")>
            Public Property ADRSFUNCTION_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as ADRSFUNCTION, the same name as the table row's wrapper over VALUEDB.
            ''' Setting it here writes only this column, while that wrapper also copies the value
            ''' into VALUE.
            ''' </summary>
            <DisplayName("ADRSFUNCTION")>
            Public Property ADRSFUNCTION_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSFUNCTION_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as ADRSID_DESC, mirroring ADRSFUNCTION_VALUE, and read through the view
            ''' column bound to the ADRSID child's VALUE.
            ''' </summary>
            <DisplayName("ADRSID_DESC")>
            Public Property ADRSID_VALUE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSID_VALUEColumn)
                End Get
                Set(value As String)
                    ' Like the ADRSFUNCTION setters, this writes one view column only and leaves
                    ' ADRSID_VALUEDB as it is.
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSID_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("ADRSID_VALUEFIC")>
            Public Property ADRSID_VALUEFIC() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSID_VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSID_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("ADRSID_VALUEQMODE")>
            Public Property ADRSID_VALUEQMODE() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSID_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("ADRSID_VALUEINFOCONDPARAM")>
            Public Property ADRSID_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Displayed as ADRSID, matching the STPJST01Row.ADRSID wrapper over the same VALUEDB
            ''' column. Setting it here does not copy into ADRSID_VALUE.
            ''' </summary>
            <DisplayName("ADRSID")>
            Public Property ADRSID_VALUEDB() As String
                Get
                    Return MyBase.Get(Of String)(CType(_container, STPJST01View).ADRSID_VALUEDBColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(CType(_container, STPJST01View).ADRSID_VALUEDBColumn, value)
                End Set
            End Property
#End Region

        End Class

#End Region

    End Class

End Namespace
