' Defines a model view that flattens a parent table and its three child tables into one row shape.
' BV_BESCHRBERTable holds PKEY, REFPKEY and IDX and, when built under a GEBOTable, creates the
' BESCHRBER, AMTGEBBER and HONORARBER child tables and relates its PKEY to each child's REFPKEY.
' Every child table carries the same five string value columns, and the view re-exposes all
' fifteen under names prefixed with the child table name, which BV_BESCHRBERRowView reads and
' writes. On the table row, the *_Row accessors find the matching child row through an index on
' REFPKEY and create and add one when none exists, so reading BESCHR, AMTGEB, HONORAR or their
' _DESC companions can add rows. Tables are built by the parent-table constructor, views by
' CreateView, and rows by NewRow, which runs InitRow to seed the primary key.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.GEBO
    Partial Public Class BV_BESCHRBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructor"

        ''' <summary>
        ''' Builds a view directly over a BV_BESCHRBERTable with no parent row; CreateView uses this
        ''' overload when it receives no parent row. Every overload passes the same name
        ''' "GEBO_BV_BESCHRBER" to the base class, so all views of this type share that name however
        ''' they were reached.
        ''' </summary>
        Public Sub New(ByVal mt As GEBO.BV_BESCHRBERView.BV_BESCHRBERTable)

            MyBase.New("GEBO_BV_BESCHRBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to a GEBO parent given as a row view, together with the relation
        ''' leading from that parent to this table; the relation is handed to the base class
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ModelRelation)

            MyBase.New("GEBO_BV_BESCHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but for a GEBO parent given as a raw table row instead of
        ''' a row view; CreateView picks between the two by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ModelRelation)

            MyBase.New("GEBO_BV_BESCHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a BV_BESCHRBER row view as the parent, so CreateView can build this view beneath
        ''' a row of the same type.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBO.BV_BESCHRBERView.BV_BESCHRBERRowView, ByVal relation As ModelRelation)

            MyBase.New("GEBO_BV_BESCHRBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the previous overload, for a BV_BESCHRBERRow parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBO.BV_BESCHRBERView.BV_BESCHRBERTable.BV_BESCHRBERRow, ByVal relation As ModelRelation)

            MyBase.New("GEBO_BV_BESCHRBER", parentRow, relation)
        End Sub

#End Region

#Region "Columns"

        ''' <summary>
        ''' Builds the fifteen view columns, five per child table, by pairing each new view-level
        ''' column with the matching source column on a child table. Until this method has run,
        ''' every *Column property below returns Nothing, and the row view's getters and setters
        ''' pass Nothing on to Get and Set.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' The three lookups use the same names that BV_BESCHRBERTable.CreateChildTables gives
            ' its child tables; each CType throws an InvalidCastException if the entry under that
            ' key is a table of another type.
            Dim BESCHRBER_Table As BESCHRBERTable = CType(Me._tables.Value("BESCHRBER"), BESCHRBERTable)
            Dim AMTGEBBER_Table As AMTGEBBERTable = CType(Me._tables.Value("AMTGEBBER"), AMTGEBBERTable)
            Dim HONORARBER_Table As HONORARBERTable = CType(Me._tables.Value("HONORARBER"), HONORARBERTable)

            ' Each view column name is the child table name, an underscore and the source column
            ' name, for example BESCHRBER plus VALUEDB gives BESCHRBER_VALUEDB. The field is
            ' assigned before the Add, so the field and the entry in Columns are the same
            ' instance, which the row view later reads back through the public property.
            _BESCHRBER_VALUEColumn = New ModelColumn(Of String, String)("BESCHRBER_VALUE", BESCHRBER_Table.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_BESCHRBER_VALUEColumn)
            _BESCHRBER_VALUEFICColumn = New ModelColumn(Of String, String)("BESCHRBER_VALUEFIC", BESCHRBER_Table.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_BESCHRBER_VALUEFICColumn)
            _BESCHRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BESCHRBER_VALUEQMODE", BESCHRBER_Table.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_BESCHRBER_VALUEQMODEColumn)
            _BESCHRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BESCHRBER_VALUEINFOCONDPARAM", BESCHRBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_BESCHRBER_VALUEINFOCONDPARAMColumn)
            _BESCHRBER_VALUEDBColumn = New ModelColumn(Of String, String)("BESCHRBER_VALUEDB", BESCHRBER_Table.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_BESCHRBER_VALUEDBColumn)
            ' The AMTGEBBER block repeats the BESCHRBER pattern against the second child table;
            ' the two Nothing arguments are passed identically for all fifteen columns.
            _AMTGEBBER_VALUEColumn = New ModelColumn(Of String, String)("AMTGEBBER_VALUE", AMTGEBBER_Table.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_AMTGEBBER_VALUEColumn)
            _AMTGEBBER_VALUEFICColumn = New ModelColumn(Of String, String)("AMTGEBBER_VALUEFIC", AMTGEBBER_Table.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_AMTGEBBER_VALUEFICColumn)
            _AMTGEBBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTGEBBER_VALUEQMODE", AMTGEBBER_Table.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_AMTGEBBER_VALUEQMODEColumn)
            _AMTGEBBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTGEBBER_VALUEINFOCONDPARAM", AMTGEBBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_AMTGEBBER_VALUEINFOCONDPARAMColumn)
            _AMTGEBBER_VALUEDBColumn = New ModelColumn(Of String, String)("AMTGEBBER_VALUEDB", AMTGEBBER_Table.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_AMTGEBBER_VALUEDBColumn)
            ' The HONORARBER block is the third and last repetition; adding a value column to the
            ' child tables needs one more pair of lines in each block, plus a field, a property
            ' and a row view property for each.
            _HONORARBER_VALUEColumn = New ModelColumn(Of String, String)("HONORARBER_VALUE", HONORARBER_Table.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_HONORARBER_VALUEColumn)
            _HONORARBER_VALUEFICColumn = New ModelColumn(Of String, String)("HONORARBER_VALUEFIC", HONORARBER_Table.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_HONORARBER_VALUEFICColumn)
            _HONORARBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HONORARBER_VALUEQMODE", HONORARBER_Table.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_HONORARBER_VALUEQMODEColumn)
            _HONORARBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HONORARBER_VALUEINFOCONDPARAM", HONORARBER_Table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_HONORARBER_VALUEINFOCONDPARAMColumn)
            _HONORARBER_VALUEDBColumn = New ModelColumn(Of String, String)("HONORARBER_VALUEDB", HONORARBER_Table.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_HONORARBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Backing fields for the view columns; they are Protected so other parts of this partial
        ''' class and derived views can reach them, and they stay Nothing until CreateColumns
        ''' assigns them.
        ''' </summary>
        Protected _BESCHRBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BESCHRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BESCHRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BESCHRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BESCHRBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AMTGEBBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _AMTGEBBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AMTGEBBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _AMTGEBBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AMTGEBBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _HONORARBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _HONORARBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _HONORARBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _HONORARBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _HONORARBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Read-only access to the view column built over BESCHRBER.VALUE; BV_BESCHRBERRowView
        ''' casts its container to this view type and fetches the column through these properties on
        ''' every get and set.
        ''' </summary>
        Public ReadOnly Property BESCHRBER_VALUEColumn() As ModelColumn(Of String, String)

            Get
                Return Me._BESCHRBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRBER_VALUEFICColumn() As ModelColumn(Of String, String)

            Get
                Return Me._BESCHRBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)

            Get
                Return Me._BESCHRBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BESCHRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)

            Get
                Return Me._BESCHRBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Column over BESCHRBER.VALUEDB, the value that the table row's BESCHR property reads and
        ''' writes.
        ''' </summary>
        Public ReadOnly Property BESCHRBER_VALUEDBColumn() As ModelColumn(Of String, String)

            Get
                Return Me._BESCHRBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The AMTGEBBER and HONORARBER properties below mirror the BESCHRBER ones, each returning
        ''' its field as CreateColumns left it.
        ''' </summary>
        Public ReadOnly Property AMTGEBBER_VALUEColumn() As ModelColumn(Of String, String)

            Get
                Return Me._AMTGEBBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property AMTGEBBER_VALUEFICColumn() As ModelColumn(Of String, String)

            Get
                Return Me._AMTGEBBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property AMTGEBBER_VALUEQMODEColumn() As ModelColumn(Of String, String)

            Get
                Return Me._AMTGEBBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property AMTGEBBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)

            Get
                Return Me._AMTGEBBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property AMTGEBBER_VALUEDBColumn() As ModelColumn(Of String, String)

            Get
                Return Me._AMTGEBBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property HONORARBER_VALUEColumn() As ModelColumn(Of String, String)

            Get
                Return Me._HONORARBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property HONORARBER_VALUEFICColumn() As ModelColumn(Of String, String)

            Get
                Return Me._HONORARBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property HONORARBER_VALUEQMODEColumn() As ModelColumn(Of String, String)

            Get
                Return Me._HONORARBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property HONORARBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)

            Get
                Return Me._HONORARBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property HONORARBER_VALUEDBColumn() As ModelColumn(Of String, String)

            Get
                Return Me._HONORARBER_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "Child classes"

        ''' <summary>
        ''' Wraps an inner table row in the typed row view; the CType throws if the base class hands
        ''' over a row that is not a BV_BESCHRBERRow, so this view works only over rows of its own
        ''' table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            Return New BV_BESCHRBERRowView(Me, CType(innerRow, BV_BESCHRBERTable.BV_BESCHRBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type to the base class; it has to match the type that NewRow
        ''' creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type

            Get
                Return GetType(BV_BESCHRBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Parent table of the three child tables. Its rows carry only the key columns PKEY,
        ''' REFPKEY and IDX; the values themselves live in child rows whose REFPKEY equals this
        ''' row's PKEY.
        ''' </summary>
        Public Class BV_BESCHRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the column flagged IsPKey; REFPKEY starts as Nothing and IDX defaults to 0
            ''' on new rows.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Parameterless constructor used by Clone: it adds the key columns but creates neither
            ''' child tables nor relations itself; anything more comes from InitClone in the base
            ''' class.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BV_BESCHRBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under a GEBO parent table. The order is fixed: the key columns must
            ''' exist before CreateRelation looks up PKEY, the child tables must exist before
            ''' Me.Column can find their REFPKEY columns, and InitClass runs last once the full
            ''' structure is in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOView.GEBOTable)

                MyBase.New("BV_BESCHRBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation links this table's PKEY to the REFPKEY of one child table, found
                ' by the child table's name; the row accessors rely on the same pairing when they
                ' look up child rows by REFPKEY.
                Me.CreateRelation("BV_BESCHRBER_BESCHRBER", Me.Columns.Column("PKEY"), Me.Column("BESCHRBER", "REFPKEY"), True)
                Me.CreateRelation("BV_BESCHRBER_AMTGEBBER", Me.Columns.Column("PKEY"), Me.Column("AMTGEBBER", "REFPKEY"), True)
                Me.CreateRelation("BV_BESCHRBER_HONORARBER", Me.Columns.Column("PKEY"), Me.Column("HONORARBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh instance of this same type, so the copy keeps the typed
            ''' columns and row type that the rest of this file casts to.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New BV_BESCHRBERTable())
            End Function

            ''' <summary>
            ''' Adds the three key columns; both constructors call it before anything else touches
            ''' Columns.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Creates the three child tables with this table as their parent. The locals are not
            ''' used afterwards; later code reaches the tables by name. An override must still
            ''' produce tables named BESCHRBER, AMTGEBBER and HONORARBER, because the constructor
            ''' relates to them by those names right after this call.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim BESCHRBER_Table As New BESCHRBERTable(Me)
                Dim AMTGEBBER_Table As New AMTGEBBERTable(Me)
                Dim HONORARBER_Table As New HONORARBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of the parent row: no parent
            ''' gives a view over the whole table, a GEBO row (view or raw) or a BV_BESCHRBER row
            ''' (view or raw) gives a view scoped by parentRelation, and any other type falls
            ''' through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                Dim view As ObroFen.Data.ModelView
                ' With no parent row the relation argument is not used, even when one was passed.
                If parentRow Is Nothing Then
                    view = New BV_BESCHRBERView(Me)
                ElseIf TypeOf parentRow Is GEBOView.GEBORowView Then
                    view = New BV_BESCHRBERView(CType(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf TypeOf parentRow Is GEBOView.GEBOTable.GEBORow Then
                    view = New BV_BESCHRBERView(CType(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BESCHRBERRowView Then
                    view = New BV_BESCHRBERView(CType(parentRow, BV_BESCHRBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BESCHRBERRow Then
                    view = New BV_BESCHRBERView(CType(parentRow, BV_BESCHRBERRow), parentRelation)
                Else
                    ' Parent types not matched above are left to the base class instead of being
                    ' rejected here.
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Seeds a new row's primary key with its RowIdentifier, so every row created through
            ''' NewRow already has a PKEY value when NewRow returns.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                ' New rows pass through InitRow here; code that constructs BV_BESCHRBERRow
                ' directly skips that seeding.
                Return InitRow(New BV_BESCHRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(BV_BESCHRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The parent table reports kind 1, unlike the three child tables, which report 2.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind

                Get
                    Return CType(1, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the parent table. Besides the key columns it offers, for each child
            ''' table, a *_Row accessor that finds or creates the child row and a pair of value
            ''' properties layered on top of it.
            ''' </summary>
            Public Class BV_BESCHRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BESCHRBERTable)

                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String

                    Get
                        ' The container cast throws if the row belongs to a table of another type;
                        ' the column instances come from the table the row lives in.
                        Return Me.[Get](Of String)(CType(_container, BV_BESCHRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BV_BESCHRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BV_BESCHRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BV_BESCHRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.[Get](Of Integer)(CType(_container, BV_BESCHRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(CType(_container, BV_BESCHRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the BESCHRBER child row whose REFPKEY equals this row's PKEY. If several
                ''' rows match, the first one from the index is returned; if none match, a new child
                ''' row is created, keyed and added to the child table before it is returned, so
                ''' this read-only getter can change data.
                ''' </summary>
                Public ReadOnly Property BESCHRBER_Row() As BESCHRBERTable.BESCHRBERRow

                    Get
                        Dim row As BESCHRBERTable.BESCHRBERRow
                        ' GetSafeChildTableProperties resolves the child table by name through the
                        ' base row; the CType fails if that name resolves to a table of another
                        ' type.
                        Dim table As BESCHRBERTable = CType(MyBase.GetSafeChildTableProperties("BESCHRBER"), BESCHRBERTable)
                        ' The index on REFPKEY comes from the child table's IndexContainer, and
                        ' Rows takes the lookup key as an object array with one element per index
                        ' column, here just this row's PKEY.
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), BESCHRBERTable.BESCHRBERRow)
                        Else
                            ' NewRow already runs the child table's InitRow, which puts the
                            ' RowIdentifier into PKEY; the next line overwrites it.
                            row = CType(table.NewRow(), BESCHRBERTable.BESCHRBERRow)
                            ' Replaces that identifier with a fresh Guid in the "N" format, 32
                            ' hexadecimal digits with no hyphens, so each created child row gets
                            ' its own key.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY before AddRow means the row enters the table already
                            ' carrying the link that the REFPKEY index matches on; a second read
                            ' then finds this row instead of creating another.
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Stores the chosen BESCHRBER value in the child row's VALUEDB column. Both get
                ''' and set go through BESCHRBER_Row, so either one creates the child row if it is
                ''' missing.
                ''' </summary>
                Public Property BESCHR() As String

                    Get
                        Return BESCHRBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With expression is evaluated once, so the setter performs a single
                        ' lookup, and at most one row creation, for the comparison and both
                        ' writes.
                        With BESCHRBER_Row
                            ' The comparison looks at VALUEDB only; when
                            ' CommonFunctions.Compare.String reports the strings as matching
                            ' nothing is written, so setting the current value again leaves VALUE
                            ' untouched even if it differs.
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                ' A change writes the same string to VALUEDB and VALUE, so right
                                ' after a set BESCHR and BESCHR_DESC return the same text; they
                                ' differ only if something else writes VALUE later.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the VALUE column of the same child row, creating the row if needed; the
                ''' row view shows this column under the display name BESCHRBER_DESC.
                ''' </summary>
                Public ReadOnly Property BESCHR_DESC() As String

                    Get
                        Return BESCHRBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create lookup as BESCHRBER_Row, against the AMTGEBBER child table;
                ''' a missing row is added with a fresh Guid key and this row's PKEY as REFPKEY.
                ''' </summary>
                Public ReadOnly Property AMTGEBBER_Row() As AMTGEBBERTable.AMTGEBBERRow

                    Get
                        Dim row As AMTGEBBERTable.AMTGEBBERRow
                        Dim table As AMTGEBBERTable = CType(MyBase.GetSafeChildTableProperties("AMTGEBBER"), AMTGEBBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), AMTGEBBERTable.AMTGEBBERRow)
                        Else
                            row = CType(table.NewRow(), AMTGEBBERTable.AMTGEBBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' AMTGEB follows BESCHR: reading or writing it can add an AMTGEBBER row, and a
                ''' change writes VALUEDB and VALUE together.
                ''' </summary>
                Public Property AMTGEB() As String

                    Get
                        Return AMTGEBBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With AMTGEBBER_Row
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' AMTGEB_DESC returns VALUE from the AMTGEBBER row, creating that row on first
                ''' access.
                ''' </summary>
                Public ReadOnly Property AMTGEB_DESC() As String

                    Get
                        Return AMTGEBBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Third find-or-create accessor, for the HONORARBER child table; like the others
                ''' it returns the first match when REFPKEY is not unique.
                ''' </summary>
                Public ReadOnly Property HONORARBER_Row() As HONORARBERTable.HONORARBERRow

                    Get
                        Dim row As HONORARBERTable.HONORARBERRow
                        Dim table As HONORARBERTable = CType(MyBase.GetSafeChildTableProperties("HONORARBER"), HONORARBERTable)
                        Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = CType(rows(0), HONORARBERTable.HONORARBERRow)
                        Else
                            row = CType(table.NewRow(), HONORARBERTable.HONORARBERRow)
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            table.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' HONORAR keeps VALUEDB and VALUE in step on change and skips both writes when the
                ''' comparison finds the value unchanged.
                ''' </summary>
                Public Property HONORAR() As String

                    Get
                        Return HONORARBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With HONORARBER_Row
                            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' HONORAR_DESC returns VALUE from the HONORARBER row and can add that row on first
                ''' read.
                ''' </summary>
                Public ReadOnly Property HONORAR_DESC() As String

                    Get
                        Return HONORARBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' First child table. Its rows point at a BV_BESCHRBER row through REFPKEY and hold the
        ''' five string value columns that the view flattens under the BESCHRBER_ prefix.
        ''' </summary>
        Public Class BESCHRBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is again the flagged key; InitRow fills it with the row identifier, and the
            ''' parent's find-or-create accessor replaces that with a Guid for rows it adds.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' All five value columns default to Nothing, so a freshly created child row reads
            ''' Nothing for VALUE and VALUEDB until a setter writes them.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone in this file; it adds the columns without
            ''' attaching the table to a parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BESCHRBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a BV_BESCHRBERTable; CreateChildTables calls this, and the
            ''' parent then relates its PKEY to this table's REFPKEY by name.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BESCHRBERTable)

                MyBase.New("BESCHRBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New BESCHRBERTable())
            End Function

            ''' <summary>
            ''' Adds the key columns first and the five value columns after them; the view reaches
            ''' each value column through its field rather than by position.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Seeds PKEY with the row identifier exactly as the parent table does.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New BESCHRBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(BESCHRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Each child table reports kind 2, unlike the parent's 1.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind

                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the BESCHRBER child; each property reads or writes one column of the
            ''' table the row belongs to.
            ''' </summary>
            Public Class BESCHRBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BESCHRBERTable)

                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.[Get](Of Integer)(CType(_container, BESCHRBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(CType(_container, BESCHRBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the column the parent row's BESCHR_DESC reads and the row view labels
                ''' BESCHRBER_DESC.
                ''' </summary>
                Public Property VALUE() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column the parent row's BESCHR setter compares against before
                ''' writing it and VALUE.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, BESCHRBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, BESCHRBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Second child table, with the same layout as BESCHRBERTable; the view exposes its columns
        ''' under the AMTGEBBER_ prefix.
        ''' </summary>
        Public Class AMTGEBBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone; no parent table is attached.
            ''' </summary>
            Protected Sub New()

                MyBase.New("AMTGEBBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by the parent's CreateChildTables and linked to it through the
            ''' BV_BESCHRBER_AMTGEBBER relation.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BESCHRBERTable)

                MyBase.New("AMTGEBBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New AMTGEBBERTable())
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New AMTGEBBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(AMTGEBBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind

                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed AMTGEBBER row; the container casts fail if the row sits in a table of another
            ''' type.
            ''' </summary>
            Public Class AMTGEBBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AMTGEBBERTable)

                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.[Get](Of Integer)(CType(_container, AMTGEBBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(CType(_container, AMTGEBBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by AMTGEB_DESC and written together with VALUEDB by the AMTGEB setter.
                ''' </summary>
                Public Property VALUE() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, AMTGEBBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, AMTGEBBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Third child table, laid out like the other two and exposed under the HONORARBER_ prefix.
        ''' </summary>
        Public Class HONORARBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()

                MyBase.New("HONORARBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Created by CreateChildTables; the BV_BESCHRBER_HONORARBER relation joins its REFPKEY
            ''' to the parent's PKEY.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BESCHRBERTable)

                MyBase.New("HONORARBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New HONORARBERTable())
            End Function

            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New HONORARBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(HONORARBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports the same kind as the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind

                Get
                    Return CType(2, enumTableKind)
                End Get
            End Property

            ''' <summary>
            ''' Typed HONORARBER row; the parent row's HONORARBER_Row returns instances of this
            ''' class.
            ''' </summary>
            Public Class HONORARBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As HONORARBERTable)

                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.[Get](Of Integer)(CType(_container, HONORARBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(CType(_container, HONORARBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Compared and written by the parent row's HONORAR setter.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.[Get](Of String)(CType(_container, HONORARBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(CType(_container, HONORARBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BV_BESCHRBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The row view holds one property per view column, each casting its container to
            ''' BV_BESCHRBERView and reading or writing through the column CreateColumns stored.
            ''' VALUE columns carry a _DESC display name and VALUEDB columns carry the bare child
            ''' table name, matching the _DESC and plain properties on the table row. Each column is
            ''' converted to ModelColumn(Of String) before being passed to Get or Set, so that
            ''' conversion must hold for the two-type view column.
            ''' </summary>
            <DisplayName("BESCHRBER_DESC")>
            Public Property BESCHRBER_VALUE() As String

                Get
                    ' The container cast fails if this row view belongs to a different view type;
                    ' if CreateColumns has not run, the column handed to Get is Nothing.
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHRBER_VALUEFIC")>
            Public Property BESCHRBER_VALUEFIC() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHRBER_VALUEQMODE")>
            Public Property BESCHRBER_VALUEQMODE() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("BESCHRBER_VALUEINFOCONDPARAM")>
            Public Property BESCHRBER_VALUEINFOCONDPARAM() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled with the bare name BESCHRBER because it carries the same VALUEDB text that
            ''' the table row exposes as BESCHR.
            ''' </summary>
            <DisplayName("BESCHRBER")>
            Public Property BESCHRBER_VALUEDB() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).BESCHRBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The AMTGEBBER properties repeat the BESCHRBER set against the AMTGEBBER view
            ''' columns.
            ''' </summary>
            <DisplayName("AMTGEBBER_DESC")>
            Public Property AMTGEBBER_VALUE() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("AMTGEBBER_VALUEFIC")>
            Public Property AMTGEBBER_VALUEFIC() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("AMTGEBBER_VALUEQMODE")>
            Public Property AMTGEBBER_VALUEQMODE() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("AMTGEBBER_VALUEINFOCONDPARAM")>
            Public Property AMTGEBBER_VALUEINFOCONDPARAM() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of AMTGEBBER, shown as AMTGEBBER; it is the text the table row exposes as
            ''' AMTGEB.
            ''' </summary>
            <DisplayName("AMTGEBBER")>
            Public Property AMTGEBBER_VALUEDB() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).AMTGEBBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The HONORARBER properties follow the same pattern; VALUE is shown as
            ''' HONORARBER_DESC.
            ''' </summary>
            <DisplayName("HONORARBER_DESC")>
            Public Property HONORARBER_VALUE() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("HONORARBER_VALUEFIC")>
            Public Property HONORARBER_VALUEFIC() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("HONORARBER_VALUEQMODE")>
            Public Property HONORARBER_VALUEQMODE() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("HONORARBER_VALUEINFOCONDPARAM")>
            Public Property HONORARBER_VALUEINFOCONDPARAM() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of HONORARBER, shown as HONORARBER; writes here go through the view column,
            ''' not through the table row's HONORAR setter and its comparison.
            ''' </summary>
            <DisplayName("HONORARBER")>
            Public Property HONORARBER_VALUEDB() As String

                Get
                    Return Me.[Get](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(CType(_container, BV_BESCHRBERView).HONORARBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

#End Region

    End Class
End Namespace
