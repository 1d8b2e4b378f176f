' Models a record table named ADRSST03 whose field values are kept in three child tables (ID_ADRS,
' ID_LAND, ID_VGAR), each child row pointing back to its record through REFPKEY, together with a
' view that flattens those children into one row shape. ADRSST03Table builds its own four columns,
' creates the child tables with itself as parent and relates its PKEY to each child's REFPKEY.
' ADRSST03Row then reaches the child row behind each field by an index lookup on REFPKEY, creating
' that row on first access. ADRSST03View takes the child tables from the inherited _tables map in
' CreateColumns and exposes each child column under a prefixed name. It wraps inner rows in
' ADRSST03RowView, whose properties read and write those prefixed columns, and CreateView picks
' the matching ADRSST03View constructor from the kind of parent row it receives.
Imports System
Imports System.Linq

Imports ObroFen
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Attributes
Imports ObroFen.Data.Collections

Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Imports PatConstants

Namespace BaseTypes.P6.ADRS

    Partial Public Class ADRSST03View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Flattened columns for the ID_ADRS child. CreateColumns assigns each one, mapping a view
        ''' name with the ID_ADRS_ prefix onto the child column with the same suffix, so these
        ''' fields hold Nothing until CreateColumns has run.
        ''' </summary>
        Protected _ID_ADRS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_ADRS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_ADRS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_ADRS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_ADRS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Flattened ID_LAND columns. This group has seven members because ID_LANDTable has VALUE1
        ''' and VALUE2 on top of the five value columns that all three children share.
        ''' </summary>
        Protected _ID_LAND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_LAND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_LAND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_LAND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_LAND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE1 and VALUE2 map to the two ID_LAND columns that ID_LANDTable.AddColumns tags with
        ''' a ColFunction extended property. They are also the two that ADRSST03Row.ID_LAND resets
        ''' to Nothing whenever the ID_LAND value changes.
        ''' </summary>
        Protected _ID_LAND_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_LAND_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Flattened ID_VGAR columns, with the same five-member shape as the ID_ADRS group.
        ''' </summary>
        Protected _ID_VGAR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_VGAR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_VGAR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_VGAR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ID_VGAR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view directly over an ADRSST03Table with no parent row; CreateView uses this
        ''' form when it receives no parent row. Every constructor passes the same view name
        ''' ADRS_ADRSST03 to the base, so views built through any of them carry one name.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST03View.ADRSST03Table)
            MyBase.New("ADRS_ADRSST03", mt)
        End Sub

        ''' <summary>
        ''' Builds the view under an ADRS row view along the given relation. CreateView picks this
        ''' overload when the parent row is an ADRSView.ADRSRowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the overload above for a raw ADRS table row rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets an ADRSST03 row view act as the parent, so the view can also be opened from a row
        ''' of its own type along the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST03View.ADRSST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the previous overload, for an ADRSST03Row parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST03View.ADRSST03Table.ADRSST03Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_ADRSST03", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flattened column set from the three child tables. It depends on _tables
        ''' holding entries named ID_ADRS, ID_LAND and ID_VGAR of the matching table types, because
        ''' each entry is assigned to a typed local; an absent entry or one of another type makes
        ''' this method fail.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' All three lookups happen before any column is built, so every mapping below reads
            ' its source column from one of these typed tables.
            Dim ctID_ADRS as ADRSST03View.ID_ADRSTable = _tables.Value("ID_ADRS")
            Dim ctID_LAND as ADRSST03View.ID_LANDTable = _tables.Value("ID_LAND")
            Dim ctID_VGAR as ADRSST03View.ID_VGARTable = _tables.Value("ID_VGAR")

            ' Each view column gets its own name and the child column it mirrors. Adding it to
            ' Me.Columns right after creation keeps the view's column order equal to the field
            ' order: ID_ADRS first, then ID_LAND, then ID_VGAR.
            _ID_ADRS_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_ADRS_VALUE", ctID_ADRS.VALUEColumn)
            Me.Columns.Add(_ID_ADRS_VALUEColumn)
            _ID_ADRS_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_ADRS_VALUEFIC", ctID_ADRS.VALUEFICColumn)
            Me.Columns.Add(_ID_ADRS_VALUEFICColumn)
            _ID_ADRS_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_ADRS_VALUEQMODE", ctID_ADRS.VALUEQMODEColumn)
            Me.Columns.Add(_ID_ADRS_VALUEQMODEColumn)
            _ID_ADRS_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_ADRS_VALUEINFOCONDPARAM", ctID_ADRS.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ID_ADRS_VALUEINFOCONDPARAMColumn)
            _ID_ADRS_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_ADRS_VALUEDB", ctID_ADRS.VALUEDBColumn)
            Me.Columns.Add(_ID_ADRS_VALUEDBColumn)

            ' ID_LAND columns follow the same pattern. In each case the view name is ID_LAND_ plus
            ' the child column name without its Column suffix; for example, ID_LAND_VALUEDB
            ' mirrors ctID_LAND.VALUEDBColumn.
            _ID_LAND_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUE", ctID_LAND.VALUEColumn)
            Me.Columns.Add(_ID_LAND_VALUEColumn)
            _ID_LAND_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUEFIC", ctID_LAND.VALUEFICColumn)
            Me.Columns.Add(_ID_LAND_VALUEFICColumn)
            _ID_LAND_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUEQMODE", ctID_LAND.VALUEQMODEColumn)
            Me.Columns.Add(_ID_LAND_VALUEQMODEColumn)
            _ID_LAND_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUEINFOCONDPARAM", ctID_LAND.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ID_LAND_VALUEINFOCONDPARAMColumn)
            _ID_LAND_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUEDB", ctID_LAND.VALUEDBColumn)
            Me.Columns.Add(_ID_LAND_VALUEDBColumn)
            ' VALUE1 and VALUE2 exist only on ID_LANDTable, so only the ID_LAND group gets these
            ' two extra view columns.
            _ID_LAND_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUE1", ctID_LAND.VALUE1Column)
            Me.Columns.Add(_ID_LAND_VALUE1Column)
            _ID_LAND_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_LAND_VALUE2", ctID_LAND.VALUE2Column)
            Me.Columns.Add(_ID_LAND_VALUE2Column)

            ' ID_VGAR columns close the list, mirroring the five value columns of ID_VGARTable.
            _ID_VGAR_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VGAR_VALUE", ctID_VGAR.VALUEColumn)
            Me.Columns.Add(_ID_VGAR_VALUEColumn)
            _ID_VGAR_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VGAR_VALUEFIC", ctID_VGAR.VALUEFICColumn)
            Me.Columns.Add(_ID_VGAR_VALUEFICColumn)
            _ID_VGAR_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VGAR_VALUEQMODE", ctID_VGAR.VALUEQMODEColumn)
            Me.Columns.Add(_ID_VGAR_VALUEQMODEColumn)
            _ID_VGAR_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VGAR_VALUEINFOCONDPARAM", ctID_VGAR.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_ID_VGAR_VALUEINFOCONDPARAMColumn)
            _ID_VGAR_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ID_VGAR_VALUEDB", ctID_VGAR.VALUEDBColumn)
            Me.Columns.Add(_ID_VGAR_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The read-only properties below return the fields filled by CreateColumns, and each
        ''' returns Nothing if read before that method has run. ADRSST03RowView reaches all of its
        ''' columns through these properties after casting its container to ADRSST03View.
        ''' </summary>
        Public ReadOnly Property ID_ADRS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_ADRS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ID_ADRS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_ADRS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ID_ADRS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_ADRS_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ID_ADRS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_ADRS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ID_ADRS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_ADRS_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' ID_LAND accessors; the ID_LAND_* properties of ADRSST03RowView use these to find their
        ''' columns.
        ''' </summary>
        Public ReadOnly Property ID_LAND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ID_LAND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ID_LAND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ID_LAND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ID_LAND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ID_LAND_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ID_LAND_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_LAND_VALUE2Column
            End Get
        End Property

        ''' <summary>
        ''' ID_VGAR accessors, used the same way by the ID_VGAR_* properties of ADRSST03RowView.
        ''' </summary>
        Public ReadOnly Property ID_VGAR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_VGAR_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ID_VGAR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_VGAR_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ID_VGAR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_VGAR_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ID_VGAR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_VGAR_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ID_VGAR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ID_VGAR_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row of the view in an ADRSST03RowView bound to this view. The CType
        ''' requires the inner row to be an ADRSST03Table.ADRSST03Row; any other row type raises
        ''' InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New ADRSST03View.ADRSST03RowView(Me, CType(innerRow, ADRSST03View.ADRSST03Table.ADRSST03Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSST03View.ADRSST03RowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table for the ADRSST03 records themselves. It holds only keys and an index, while
        ''' the field values live in the rows of the three child tables whose REFPKEY equals the
        ''' record's PKEY.
        ''' </summary>
        Public Class ADRSST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the one column flagged IsPKey. It is the parent side of the three relations
            ''' and the key ADRSST03Row uses to find its child rows.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY and REFPKEYMAIN are plain string columns here, and no code in this file
            ''' assigns them, so their values come from whoever loads or creates the rows.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column and is created with 0, where the string columns get
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the four columns and calls
            ''' InitClass, but this constructor itself creates no child tables and no relations;
            ''' anything else the clone receives comes from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSST03")

                ' The column objects must exist before AddColumns, which adds these same field
                ' instances to Columns. ReadOnly fields can only be assigned in a constructor,
                ' which is why each constructor repeats these lines.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Main constructor, used when this table hangs under an ADRS table. The order of steps
            ''' is required. Columns come first, then the child tables, then the relations, because
            ''' each relation looks up PKEY in this table and REFPKEY in a child table by name.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("ADRSST03", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

                AddColumns()
                CreateChildTables()

                ' Each relation links this table's PKEY to the REFPKEY column of one child table,
                ' found with Me.Column(childName, columnName). The child names must match those
                ' the child tables pass to their base constructor. The final argument is True for
                ' all three relations.
                CreateRelation("ADRSST03_ID_ADRS", Columns.Column("PKEY"), Me.Column("ID_ADRS", "REFPKEY"), True)
                CreateRelation("ADRSST03_ID_LAND", Columns.Column("PKEY"), Me.Column("ID_LAND", "REFPKEY"), True)
                CreateRelation("ADRSST03_ID_VGAR", Columns.Column("PKEY"), Me.Column("ID_VGAR", "REFPKEY"), True)

                ' InitClass runs last, once the columns, child tables and relations all exist,
                ' just as the parameterless constructor calls it after AddColumns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the protected parameterless constructor and lets InitClone fill the
            ''' new instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST03View.ADRSST03Table)
            End Function

            ''' <summary>
            ''' The order here fixes the order of the table's Columns collection: PKEY, REFPKEY,
            ''' REFPKEYMAIN, IDX.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.REFPKEYMAINColumn)
                Columns.Add(Me.IDXColumn)
            End Sub

            ''' <summary>
            ''' Builds one instance of each child table with this table as parent. In this file the
            ''' instances are reached afterwards only by name: through Me.Column in the relations
            ''' and through GetSafeChildTableProperties in ADRSST03Row. The names ID_ADRS, ID_LAND
            ''' and ID_VGAR are therefore part of the contract. Because this method is Overridable,
            ''' a subclass can replace it, but it must still yield children under these names for
            ''' the constructor's relations to resolve.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim ct = New ADRSST03View.ID_ADRSTable(Me)
                Dim ct1 = New ADRSST03View.ID_LANDTable(Me)
                Dim ct2 = New ADRSST03View.ID_VGARTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor that matches the runtime type of the parent row. The
            ''' checks go from no parent, to the ADRS row view, to the raw ADRS row, then to this
            ''' table's own row view and raw row. Any other parent type is handed to the base
            ''' implementation unchanged.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the relation argument is not passed on and the table-only
                ' constructor is used.
                If parentRow Is Nothing Then
                    Return New ADRSST03View(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New ADRSST03View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New ADRSST03View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST03View.ADRSST03RowView Then
                    Return New ADRSST03View(CType(parentRow, ADRSST03View.ADRSST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST03View.ADRSST03Table.ADRSST03Row Then
                    Return New ADRSST03View(CType(parentRow, ADRSST03View.ADRSST03Table.ADRSST03Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds each new row's primary-key column with its RowIdentifier, so a row already has
            ''' a key when NewRow returns it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table and runs it through InitRow; RowType below
            ''' must name the same class.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSST03View.ADRSST03Table.ADRSST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSST03View.ADRSST03Table.ADRSST03Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as an STTable, while each of the three child tables reports
            ''' STContainer.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.STTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ADRSST03. Its plain properties go through the table's column fields.
            ''' Its ID_* properties hide the child tables: each one reads or writes the child row
            ''' tied to this row's PKEY, creating that row on first use.
            ''' </summary>
            Public Class ADRSST03Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ADRSST03Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts _container to ADRSST03Table, so the row must belong to that
                ''' table type. The getter uses DirectCast and the setter CType, and both throw
                ''' InvalidCastException for a container of another type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSST03Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ADRSST03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSST03Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ADRSST03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(DirectCast(_container, ADRSST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, ADRSST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, ADRSST03Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, ADRSST03Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Find-or-create lookup of this row's ID_ADRS child. It queries the REFPKEY index
                ''' of the child table with this row's PKEY. With no match, it builds a new child
                ''' row with a fresh GUID key and this PKEY as REFPKEY, and adds it to the table, so
                ''' merely reading this property can add a row to the child table. Example: a record
                ''' with PKEY p1 and no child gets a new row whose REFPKEY is p1, and a later lookup
                ''' with p1 finds that row.
                ''' </summary>
                Public ReadOnly Property ID_ADRS_Row As ADRSST03View.ID_ADRSTable.ID_ADRSRow
                    Get
                        ' The child table is fetched by the name used in CreateChildTables and
                        ' assigned to a typed local, so the table under that name must be an
                        ' ID_ADRSTable.
                        Dim ct As ADRSST03View.ID_ADRSTable = GetSafeChildTableProperties("ID_ADRS")
                        ' The index lookup takes its key values as an object array; here the key
                        ' is the single REFPKEY value, which is this row's PKEY.
                        Dim param2 As Object() = {PKEY}
                        ' An empty result means this record has no ID_ADRS child yet.
                        Dim collection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(param2)
                        If (collection.Count = 0) Then
                            Dim row As ADRSST03View.ID_ADRSTable.ID_ADRSRow = ct.NewRow
                            ' ct.NewRow has already written the RowIdentifier into the primary-key
                            ' column through InitRow. PKEY, the column flagged IsPKey, is
                            ' overwritten here with a GUID in N format: 32 hex digits with no
                            ' hyphens.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY must carry this row's PKEY, since that is the value the
                            ' lookup above searches for.
                            row.REFPKEY = PKEY
                            ' The new row is added to the child table before it is returned, so
                            ' the caller always receives a row that is already attached.
                            ct.AddRow(row)
                            Return row
                        End If
                        ' With several matches, the first one in the index result is returned. The
                        ' cast needs the stored rows to be ID_ADRSRow, which ID_ADRSTable.NewRow
                        ' produces.
                        Return CType(collection(0), ADRSST03View.ID_ADRSTable.ID_ADRSRow)
                    End Get
                End Property

                ''' <summary>
                ''' Raw value of the ID_ADRS field, stored in the child's VALUEDB. Reading or
                ''' writing it goes through ID_ADRS_Row, so either can create the child row.
                ''' </summary>
                Public Property ID_ADRS() As String
                    Get
                        Return ID_ADRS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ID_ADRS_Row
                            ' Writes only when the Compare.String comparer reports a difference. A
                            ' change copies the new value into both VALUEDB and VALUE, so the
                            ' description read by ID_ADRS_DESC becomes the raw value, while
                            ' setting the same value again leaves VALUE as it was. Example: with
                            ' VALUEDB A and VALUE Alpha, setting B gives B in both columns, but
                            ' setting A changes nothing.
                            If (Compare.String.Invoke(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description side of the field. It returns the child's VALUE, which the ID_ADRS
                ''' setter overwrites with the raw value on every change.
                ''' </summary>
                Public ReadOnly Property ID_ADRS_DESC() As String
                    Get
                        Return ID_ADRS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as ID_ADRS_Row, run against the ID_LAND child table.
                ''' </summary>
                Public ReadOnly Property ID_LAND_Row As ADRSST03View.ID_LANDTable.ID_LANDRow
                    Get
                        Dim ct As ADRSST03View.ID_LANDTable = GetSafeChildTableProperties("ID_LAND")
                        Dim param2 As Object() = {PKEY}
                        Dim collection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(param2)
                        If (collection.Count = 0) Then
                            Dim row As ADRSST03View.ID_LANDTable.ID_LANDRow = ct.NewRow
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                        Return CType(collection(0), ADRSST03View.ID_LANDTable.ID_LANDRow)
                    End Get
                End Property

                ''' <summary>
                ''' Raw ID_LAND value, read from the child's VALUEDB; as with ID_ADRS, any access
                ''' can create the child row.
                ''' </summary>
                Public Property ID_LAND() As String
                    Get
                        Return ID_LAND_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ID_LAND_Row
                            ' Besides updating VALUEDB and VALUE, a change clears VALUE1 and
                            ' VALUE2, so after a change those two columns hold Nothing until
                            ' something writes them again. Example: with VALUEDB A, VALUE1 x and
                            ' VALUE2 y, setting B leaves VALUEDB and VALUE at B and both extra
                            ' columns at Nothing, while setting A keeps x and y.
                            If (Compare.String.Invoke(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which each change made through ID_LAND resets to the
                ''' raw value.
                ''' </summary>
                Public ReadOnly Property ID_LAND_DESC() As String
                    Get
                        Return ID_LAND_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup again, this time against the ID_VGAR child table.
                ''' </summary>
                Public ReadOnly Property ID_VGAR_Row As ADRSST03View.ID_VGARTable.ID_VGARRow
                    Get
                        Dim ct As ADRSST03View.ID_VGARTable = GetSafeChildTableProperties("ID_VGAR")
                        Dim param2 As Object() = {PKEY}
                        Dim collection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn).Rows(param2)
                        If (collection.Count = 0) Then
                            Dim row As ADRSST03View.ID_VGARTable.ID_VGARRow = ct.NewRow
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ct.AddRow(row)
                            Return row
                        End If
                        Return CType(collection(0), ADRSST03View.ID_VGARTable.ID_VGARRow)
                    End Get
                End Property

                ''' <summary>
                ''' Raw ID_VGAR value. The setter follows the ID_ADRS pattern, updating VALUEDB and
                ''' VALUE together and only when the value differs.
                ''' </summary>
                Public Property ID_VGAR() As String
                    Get
                        Return ID_VGAR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ID_VGAR_Row
                            If (Compare.String.Invoke(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description of ID_VGAR, read from the child's VALUE.
                ''' </summary>
                Public ReadOnly Property ID_VGAR_DESC() As String
                    Get
                        Return ID_VGAR_Row.VALUE
                    End Get
                End Property


            End Class
        End Class

        ''' <summary>
        ''' Child table holding the ID_ADRS value of ADRSST03 rows, each row linking to its record
        ''' through REFPKEY. Besides the key and index columns it has five string columns.
        ''' ADRSST03Row uses VALUEDB as the raw value and VALUE as its description.
        ''' </summary>
        Public Class ID_ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the same eight columns as the
            ''' public constructor, but has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID_ADRS")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from ADRSST03Table.CreateChildTables. The name ID_ADRS given here is the name
            ''' that table and its rows use to find this child.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSST03View.ADRSST03Table)
                MyBase.New("ID_ADRS", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor, with InitClone filling the copy.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST03View.ID_ADRSTable)
            End Function

            ''' <summary>
            ''' Fixes the column order: PKEY, REFPKEY, IDX, then the five value columns, with
            ''' VALUEDB last.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same primary-key seeding as ADRSST03Table.InitRow. Rows created by
            ''' ADRSST03Row.ID_ADRS_Row have that key replaced with a GUID right afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSST03View.ID_ADRSTable.ID_ADRSRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSST03View.ID_ADRSTable.ID_ADRSRow)
                End Get
            End Property

            ''' <summary>
            ''' STContainer marks this as one of the child containers, in contrast to the parent's
            ''' STTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.STContainer
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ID_ADRS. Every property casts _container to ID_ADRSTable with
            ''' DirectCast, so the row must belong to that table type.
            ''' </summary>
            Public Class ID_ADRSRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ID_ADRSTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the IsPKey column. InitRow seeds it, and the find-or-create lookup in
                ''' ADRSST03Row overwrites it with a GUID.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning ADRSST03 row. It is the column the parent's
                ''' index lookup searches and the child side of the ADRSST03_ID_ADRS relation.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, ID_ADRSTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what ADRSST03Row.ID_ADRS_DESC returns, and the view displays it under
                ''' the name ID_ADRS_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the raw value behind ADRSST03Row.ID_ADRS; the parent's setter
                ''' compares against it before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_ADRSTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_ADRSTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table for the ID_LAND value. It has the same columns as ID_ADRSTable plus VALUE1
        ''' and VALUE2.
        ''' </summary>
        Public Class ID_LANDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; it builds all ten columns but has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID_LAND")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructed by ADRSST03Table.CreateChildTables under the name ID_LAND, which the
            ''' ADRSST03_ID_LAND relation and ID_LAND_Row rely on.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSST03View.ADRSST03Table)
                MyBase.New("ID_LAND", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST03View.ID_LANDTable)
            End Function

            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
                Columns.Add(Me.VALUE1Column)
                ' VALUE1 and VALUE2 each get a ColFunction extended property right after being
                ' added. The strings are kept exactly as they stand, and no code in this file
                ' reads them back.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
            End Sub

            ''' <summary>
            ''' Seeds the primary key in the same way as the other tables' InitRow overrides.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSST03View.ID_LANDTable.ID_LANDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSST03View.ID_LANDTable.ID_LANDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.STContainer
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ID_LAND; its accessors DirectCast _container to ID_LANDTable.
            ''' </summary>
            Public Class ID_LANDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ID_LANDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, ID_LANDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ADRSST03Row.ID_LAND resets VALUE1 and VALUE2 to Nothing whenever the raw value
                ''' changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_LANDTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_LANDTable).VALUE2Column, value)
                    End Set
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table for the ID_VGAR value, built with the same eight columns as ID_ADRSTable.
        ''' </summary>
        Public Class ID_VGARTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds the columns but has no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ID_VGAR")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructed by ADRSST03Table.CreateChildTables under the name ID_VGAR, which the
            ''' ADRSST03_ID_VGAR relation and ID_VGAR_Row rely on.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSST03View.ADRSST03Table)
                MyBase.New("ID_VGAR", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSST03View.ID_VGARTable)
            End Function

            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same primary-key seeding as the sibling tables.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ADRSST03View.ID_VGARTable.ID_VGARRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSST03View.ID_VGARTable.ID_VGARRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.STContainer
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ID_VGAR; its accessors DirectCast _container to ID_VGARTable.
            ''' </summary>
            Public Class ID_VGARRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ID_VGARTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(DirectCast(_container, ID_VGARTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Raw value read and written by ADRSST03Row.ID_VGAR; the VALUE column above is its
                ''' description.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(DirectCast(_container, ID_VGARTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(DirectCast(_container, ID_VGARTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class ADRSST03RowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' ADRSST03RowView exposes the flattened columns of ADRSST03View. Each property casts
            ''' _container to ADRSST03View, so the row view must belong to that view type, then
            ''' converts the column to ModelColumn(Of String) for Get and Set. The display names
            ''' follow ADRSST03Row: the VALUE column is shown as ID_ADRS_DESC and the VALUEDB column
            ''' as ID_ADRS, matching the row's ID_ADRS_DESC and ID_ADRS properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_ADRS_DESC")>
            Public Property ID_ADRS_VALUE As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining value columns keep their own property names as display names.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_ADRS_VALUEFIC")>
            Public Property ID_ADRS_VALUEFIC As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_ADRS_VALUEQMODE")>
            Public Property ID_ADRS_VALUEQMODE As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_ADRS_VALUEINFOCONDPARAM")>
            Public Property ID_ADRS_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as ID_ADRS because VALUEDB carries the raw value that ADRSST03Row.ID_ADRS
            ''' reads. This setter calls Set on this one column and does not run that property's
            ''' compare-and-copy into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_ADRS")>
            Public Property ID_ADRS_VALUEDB As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_ADRS_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ID_LAND description column, displayed as ID_LAND_DESC like the row property of that
            ''' name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_LAND_DESC")>
            Public Property ID_LAND_VALUE As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_LAND_VALUEFIC")>
            Public Property ID_LAND_VALUEFIC As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_LAND_VALUEQMODE")>
            Public Property ID_LAND_VALUEQMODE As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_LAND_VALUEINFOCONDPARAM")>
            Public Property ID_LAND_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Raw ID_LAND column, displayed as ID_LAND. This setter calls Set on this column only
            ''' and does not run the clearing of VALUE1 and VALUE2 that ADRSST03Row.ID_LAND
            ''' performs.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_LAND")>
            Public Property ID_LAND_VALUEDB As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Extra ID_LAND columns; only the ID_LAND group of the view has them.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_LAND_VALUE1")>
            Public Property ID_LAND_VALUE1 As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_LAND_VALUE2")>
            Public Property ID_LAND_VALUE2 As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_LAND_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ID_VGAR description column, displayed as ID_VGAR_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_VGAR_DESC")>
            Public Property ID_VGAR_VALUE As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_VGAR_VALUEFIC")>
            Public Property ID_VGAR_VALUEFIC As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_VGAR_VALUEQMODE")>
            Public Property ID_VGAR_VALUEQMODE As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ID_VGAR_VALUEINFOCONDPARAM")>
            Public Property ID_VGAR_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Raw ID_VGAR column, displayed as ID_VGAR. Like the other VALUEDB setters here, it
            ''' writes this column alone and does not run ADRSST03Row.ID_VGAR's logic.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID_VGAR")>
            Public Property ID_VGAR_VALUEDB As String
                Get
                    Return Me.Get(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(DirectCast(_container, ADRSST03View).ID_VGAR_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

        End Class
    End Class
End Namespace
