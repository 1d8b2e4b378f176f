' Builds a flattened view over three keyed child tables of a parent entry table.
' BV_BETRAGIDBERTable holds the entries. Each entry has its own PKEY and a REFPKEY to its parent,
' and the table owns three child tables with identical column sets, linked by relations from its
' PKEY to their REFPKEY. BV_BETRAGIDBERView re-exposes ten columns of each child under prefixed
' names, built in CreateColumns from child tables fetched by name. The entry row pairs itself with
' the first matching row of each child table, creating one on demand. The amount setters write the
' same text to both VALUEDB and VALUE of that child row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Common

Namespace BaseTypes.PW.AKTE
    Partial Public Class BV_BETRAGIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        ''' <summary>
        ''' View columns sourced from the BETRAGIDBER child table; each field stays Nothing until
        ''' CreateColumns assigns it, and CreateColumns is the only place in this class that writes
        ''' it.
        ''' </summary>
        Protected _BETRAGIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETRAGIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Read-only accessors hand out the column objects built in CreateColumns;
        ''' BV_BETRAGIDBERRowView reads and writes its values through them, so they return Nothing
        ''' if used before that method has run.
        ''' </summary>
        Public ReadOnly Property BETRAGIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Same ten-column group as above, but sourced from the BETRAGWSLIDBER child table;
        ''' assigned only in CreateColumns.
        ''' </summary>
        Protected _BETRAGWSLIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETRAGWSLIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Accessors for the BETRAGWSLIDBER group; the row view's BETRAGWSLIDBER_* properties go
        ''' through these, so renaming one here means renaming its use there.
        ''' </summary>
        Public ReadOnly Property BETRAGWSLIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGWSLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGWSLIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Third ten-column group, sourced from the BETRAGDATIDBER child table; assigned only in
        ''' CreateColumns.
        ''' </summary>
        Protected _BETRAGDATIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BETRAGDATIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Accessors for the BETRAGDATIDBER group, used by the row view's BETRAGDATIDBER_*
        ''' properties.
        ''' </summary>
        Public ReadOnly Property BETRAGDATIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BETRAGDATIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BETRAGDATIDBER_VALUEDBColumn
            End Get
        End Property
#End Region

#Region "ConstructorPrivate"
        ''' <summary>
        ''' Every constructor passes the same view name "P5AKTE_BV_BETRAGIDBER" to the base, so all
        ''' instances are the same named view whatever they are rooted in. This overload roots the
        ''' view in the table alone and is the one CreateView picks when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BETRAGIDBERTable)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", mt)
        End Sub

        ''' <summary>
        ''' Overload for a parent row view of the outer view type; CreateView chooses it when
        ''' parentRow is a P5AKTERowView, passing along the relation it was given.
        ''' </summary>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a raw parent table row rather than its row view; CreateView reaches it
        ''' through its third branch.
        ''' </summary>
        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload rooted in a row view of this same view type, matched by CreateView's fourth
        ''' branch.
        ''' </summary>
        Public Sub New(parentRow As BV_BETRAGIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload rooted in a raw BV_BETRAGIDBERRow, matched by CreateView's last typed branch.
        ''' </summary>
        Public Sub New(parentRow As BV_BETRAGIDBERTable.BV_BETRAGIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_BV_BETRAGIDBER", parentRow, relation)
        End Sub
#End Region

#Region "CreateColumns"

        ''' <summary>
        ''' Fetches the three child tables by name from _tables and wraps ten of each one's columns
        ''' as string view columns. The keys must equal the names the child tables pass to their
        ''' base constructors. A key whose entry is not of the expected child type makes CType
        ''' throw. The Columns.Add calls fix the column order: ten BETRAGIDBER columns, then ten
        ''' BETRAGWSLIDBER, then ten BETRAGDATIDBER. PKEY, REFPKEY and IDX of the children are not
        ''' exposed here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim IDDER As BETRAGIDBERTable = CType(_tables.Value("BETRAGIDBER"), BETRAGIDBERTable)
            Dim WSLIDDER As BETRAGWSLIDBERTable = CType(_tables.Value("BETRAGWSLIDBER"), BETRAGWSLIDBERTable)
            Dim DATIDDER As BETRAGDATIDBERTable = CType(_tables.Value("BETRAGDATIDBER"), BETRAGDATIDBERTable)

            ' Each view column is named as child table name, underscore, source column name. For
            ' example, IDDER.IDColumn named "ID" becomes "BETRAGIDBER_ID", and VALUEDB becomes
            ' "BETRAGIDBER_VALUEDB". The row view properties rely on those names.
            _BETRAGIDBER_IDColumn = New ModelColumn(Of String, String)("BETRAGIDBER_ID", IDDER.IDColumn)
            Columns.Add(_BETRAGIDBER_IDColumn)
            _BETRAGIDBER_IDFICColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDFIC", IDDER.IDFICColumn)
            Columns.Add(_BETRAGIDBER_IDFICColumn)
            _BETRAGIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDQMODE", IDDER.IDQMODEColumn)
            Columns.Add(_BETRAGIDBER_IDQMODEColumn)
            _BETRAGIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDINFOCONDPARAM", IDDER.IDINFOCONDPARAMColumn)
            Columns.Add(_BETRAGIDBER_IDINFOCONDPARAMColumn)
            _BETRAGIDBER_IDDBColumn = New ModelColumn(Of String, String)("BETRAGIDBER_IDDB", IDDER.IDDBColumn)
            Columns.Add(_BETRAGIDBER_IDDBColumn)
            ' VALUE and VALUEDB are the two columns that the entry row's BETRAG setter keeps
            ' equal. Here they are exposed separately, so the view can show them independently.
            _BETRAGIDBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUE", IDDER.VALUEColumn)
            Columns.Add(_BETRAGIDBER_VALUEColumn)
            _BETRAGIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEFIC", IDDER.VALUEFICColumn)
            Columns.Add(_BETRAGIDBER_VALUEFICColumn)
            _BETRAGIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEQMODE", IDDER.VALUEQMODEColumn)
            Columns.Add(_BETRAGIDBER_VALUEQMODEColumn)
            _BETRAGIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEINFOCONDPARAM", IDDER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BETRAGIDBER_VALUEINFOCONDPARAMColumn)
            _BETRAGIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGIDBER_VALUEDB", IDDER.VALUEDBColumn)
            Columns.Add(_BETRAGIDBER_VALUEDBColumn)

            ' Same mapping for the BETRAGWSLIDBER child, one column per source column in the same
            ' order as the first group.
            _BETRAGWSLIDBER_IDColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_ID", WSLIDDER.IDColumn)
            Columns.Add(_BETRAGWSLIDBER_IDColumn)
            _BETRAGWSLIDBER_IDFICColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDFIC", WSLIDDER.IDFICColumn)
            Columns.Add(_BETRAGWSLIDBER_IDFICColumn)
            _BETRAGWSLIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDQMODE", WSLIDDER.IDQMODEColumn)
            Columns.Add(_BETRAGWSLIDBER_IDQMODEColumn)
            _BETRAGWSLIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDINFOCONDPARAM", WSLIDDER.IDINFOCONDPARAMColumn)
            Columns.Add(_BETRAGWSLIDBER_IDINFOCONDPARAMColumn)
            _BETRAGWSLIDBER_IDDBColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_IDDB", WSLIDDER.IDDBColumn)
            Columns.Add(_BETRAGWSLIDBER_IDDBColumn)
            ' The VALUE/VALUEDB pair that BETRAGWSL writes together on the entry row.
            _BETRAGWSLIDBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUE", WSLIDDER.VALUEColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEColumn)
            _BETRAGWSLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEFIC", WSLIDDER.VALUEFICColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEFICColumn)
            _BETRAGWSLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEQMODE", WSLIDDER.VALUEQMODEColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEQMODEColumn)
            _BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEINFOCONDPARAM", WSLIDDER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn)
            _BETRAGWSLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGWSLIDBER_VALUEDB", WSLIDDER.VALUEDBColumn)
            Columns.Add(_BETRAGWSLIDBER_VALUEDBColumn)

            ' Same mapping for the BETRAGDATIDBER child, completing the thirty view columns.
            _BETRAGDATIDBER_IDColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_ID", DATIDDER.IDColumn)
            Columns.Add(_BETRAGDATIDBER_IDColumn)
            _BETRAGDATIDBER_IDFICColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDFIC", DATIDDER.IDFICColumn)
            Columns.Add(_BETRAGDATIDBER_IDFICColumn)
            _BETRAGDATIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDQMODE", DATIDDER.IDQMODEColumn)
            Columns.Add(_BETRAGDATIDBER_IDQMODEColumn)
            _BETRAGDATIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDINFOCONDPARAM", DATIDDER.IDINFOCONDPARAMColumn)
            Columns.Add(_BETRAGDATIDBER_IDINFOCONDPARAMColumn)
            _BETRAGDATIDBER_IDDBColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_IDDB", DATIDDER.IDDBColumn)
            Columns.Add(_BETRAGDATIDBER_IDDBColumn)
            ' The VALUE/VALUEDB pair that BETRAGDAT writes together on the entry row.
            _BETRAGDATIDBER_VALUEColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUE", DATIDDER.VALUEColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEColumn)
            _BETRAGDATIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEFIC", DATIDDER.VALUEFICColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEFICColumn)
            _BETRAGDATIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEQMODE", DATIDDER.VALUEQMODEColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEQMODEColumn)
            _BETRAGDATIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEINFOCONDPARAM", DATIDDER.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEINFOCONDPARAMColumn)
            _BETRAGDATIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BETRAGDATIDBER_VALUEDB", DATIDDER.VALUEDBColumn)
            Columns.Add(_BETRAGDATIDBER_VALUEDBColumn)
        End Sub
#End Region

#Region "NewRow"
        ''' <summary>
        ''' Wraps each inner row of the underlying table in a BV_BETRAGIDBERRowView. The CType
        ''' throws if the inner row is not a BV_BETRAGIDBERRow, so the view only works over rows
        ''' created by BV_BETRAGIDBERTable.NewRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BV_BETRAGIDBERRowView(Me, CType(innerRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow builds, so that code asking the view for its row
        ''' type and code receiving rows from it agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BV_BETRAGIDBERRowView)
            End Get
        End Property
#End Region

#Region "TableClass"
        ''' <summary>
        ''' Entry table of the view; its rows carry IDX, PKEY and REFPKEY. It owns the three child
        ''' tables that hold the actual values, each joined on its REFPKEY.
        ''' </summary>
        Public Class BV_BETRAGIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Parameterless path used by Clone. It adds the three entry columns but, unlike the
            ''' public constructor, creates no child tables and no relations, so a table built this
            ''' way has nothing for the row's *_Row getters to look up.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_BETRAGIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. Columns are added first because CreateRelation resolves PKEY
            ''' through Columns.Column. The child tables are created next because the relations look
            ''' up each child's REFPKEY column by the child's name. InitClass runs last, over the
            ''' finished structure.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_BETRAGIDBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY. The row getters
                ' below use the same pairing when they search the child's REFPKEY index for the
                ' entry's PKEY, so both must keep using these columns.
                CreateRelation("BV_BETRAGIDBER_BETRAGIDBER", Columns.Column("PKEY"), Column("BETRAGIDBER", "REFPKEY"), True)
                CreateRelation("BV_BETRAGIDBER_BETRAGWSLIDBER", Columns.Column("PKEY"), Column("BETRAGWSLIDBER", "REFPKEY"), True)
                CreateRelation("BV_BETRAGIDBER_BETRAGDATIDBER", Columns.Column("PKEY"), Column("BETRAGDATIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the protected constructor. The copy therefore has the three entry
            ''' columns, Expressions and ExtendedProperties, but no child tables or relations; this
            ''' method copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_BETRAGIDBERTable

                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)

                Return cln
            End Function

#Region "Columns"
            ''' <summary>
            ''' IDX is the only integer column and is the first column added; PKEY is flagged as
            ''' primary key, which is why InitRow's PrimaryKeyColumn write lands in it; REFPKEY
            ''' holds the key of the parent entry.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
#End Region

#Region "AddColumns"
            ''' <summary>
            ''' Adds IDX, PKEY, REFPKEY in that order, which differs from the child tables, where
            ''' PKEY comes first and IDX third; code that addresses columns by position must allow
            ''' for this.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub
#End Region

#Region "ChildTables"
            ''' <summary>
            ''' Creates the three child tables with Me as parent and keeps no reference to them.
            ''' Everything later reaches them by name: CreateRelation via Column(name, "REFPKEY"),
            ''' the row getters via GetSafeChildTableProperties, and the view via _tables. An
            ''' override must still supply tables under these three names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim idberTable As New BETRAGIDBERTable(Me)
                Dim wslIdberTable As New BETRAGWSLIDBERTable(Me)
                Dim datIdberTable As New BETRAGDATIDBERTable(Me)
            End Sub
#End Region

#Region "CreateView"
            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow. Nothing gives a view over
            ''' this table alone. The four known row types go to their matching overloads with
            ''' parentRelation passed through; for example, a P5AKTERow takes the third branch. Any
            ''' other row type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BV_BETRAGIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is BV_BETRAGIDBERRowView Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BV_BETRAGIDBERTable.BV_BETRAGIDBERRow Then
                    Return New BV_BETRAGIDBERView(CType(parentRow, BV_BETRAGIDBERTable.BV_BETRAGIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
#End Region

#Region "NewRow"
            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, so every row from NewRow
            ''' starts with a non-empty PKEY. The child getters on the entry row overwrite that
            ''' value with a GUID for rows they create.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Always returns a BV_BETRAGIDBERRow already passed through InitRow, so callers never
            ''' see a row with an unset PKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_BETRAGIDBERRow(Me))
            End Function
#End Region

#Region "RowClass"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BV_BETRAGIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Marks this table as Viewtable, whereas the three child tables report DesignTable;
            ''' code that branches on TableKind treats them differently.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Viewtable
                End Get
            End Property

            ''' <summary>
            ''' Row of the entry table. Besides its own three columns it offers typed access to its
            ''' paired row in each child table, plus shortcut properties that read or write the
            ''' value stored there.
            ''' </summary>
            Public Class BV_BETRAGIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BV_BETRAGIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The accessors cast _container to BV_BETRAGIDBERTable to reach the column
                ''' objects; the cast throws if this row is held by a table of another type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BV_BETRAGIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BV_BETRAGIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' PKEY is both the primary key and the lookup key the child getters search for in
                ''' each child's REFPKEY index; changing it after children exist detaches them from
                ''' this row's lookups.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BV_BETRAGIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BV_BETRAGIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BV_BETRAGIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BV_BETRAGIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Searches the BETRAGIDBER child's REFPKEY index for this row's PKEY and returns
                ''' the first hit. If there is none, it creates, links and adds a new child row.
                ''' Reading this property, or BETRAG or BETRAG_DESC, can therefore add a row to the
                ''' child table. If several children share the key, only the first is used.
                ''' </summary>
                Public ReadOnly Property BETRAGIDBER_Row As BETRAGIDBERTable.BETRAGIDBERRow
                    Get
                        Dim result As BETRAGIDBERTable.BETRAGIDBERRow
                        Dim childTable As BETRAGIDBERTable = Me.GetSafeChildTableProperties("BETRAGIDBER")
                        Dim rws As ModelRowCollection _
                            = childTable.IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows(Me.PKEY)
                        ' Zero matches is the only case that creates a row; one or more matches
                        ' never adds anything.
                        If rws.Count <> 0 Then
                            result = rws(0)
                        Else
                            result = childTable.NewRow
                            ' "N" formats the GUID as 32 hex digits without hyphens, replacing the
                            ' RowIdentifier that InitRow had put into PKEY.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the next lookup
                            ' through the same index, and the relation built in the table
                            ' constructor, associate the child with this entry.
                            result.REFPKEY = Me.PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB of the paired BETRAGIDBER row, creating that row first if needed.
                ''' The setter writes only when the shared string comparison reports a difference,
                ''' and then sets VALUEDB and VALUE to the same value. For example, setting "100"
                ''' over a stored "100" writes nothing; setting "120" updates both columns.
                ''' </summary>
                Public Property BETRAG As String
                    Get
                        Return Me.BETRAGIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = Me.BETRAGIDBER_Row
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            ' VALUE is written right after VALUEDB so that BETRAG_DESC reflects a
                            ' value set through BETRAG; dropping this line would leave the
                            ' description showing the previous text.
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the paired row, which after a BETRAG assignment equals VALUEDB;
                ''' like the getter above it may create the child row.
                ''' </summary>
                Public ReadOnly Property BETRAG_DESC As String
                    Get
                        Return Me.BETRAGIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same find-or-create lookup as BETRAGIDBER_Row, against the BETRAGWSLIDBER child;
                ''' a read may add a child row whose REFPKEY is this row's PKEY.
                ''' </summary>
                Public ReadOnly Property BETRAGWSLIDBER_Row As BETRAGWSLIDBERTable.BETRAGWSLIDBERRow
                    Get
                        Dim result As BETRAGWSLIDBERTable.BETRAGWSLIDBERRow
                        Dim childTable As BETRAGWSLIDBERTable = Me.GetSafeChildTableProperties("BETRAGWSLIDBER")
                        Dim rws As ModelRowCollection _
                            = childTable.IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows(Me.PKEY)
                        ' Only an empty match set leads to creation; otherwise the first match is
                        ' returned unchanged.
                        If rws.Count <> 0 Then
                            result = rws(0)
                        Else
                            result = childTable.NewRow
                            ' New child rows get a fresh hyphen-free GUID as PKEY and are linked
                            ' back through REFPKEY before being added.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Works like BETRAG but on the BETRAGWSLIDBER row: the getter returns VALUEDB, and
                ''' the setter, when the comparison reports a change, writes the value to both
                ''' VALUEDB and VALUE.
                ''' </summary>
                Public Property BETRAGWSL As String
                    Get
                        Return Me.BETRAGWSLIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = Me.BETRAGWSLIDBER_Row
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the BETRAGWSLIDBER row, kept equal to VALUEDB by the BETRAGWSL
                ''' setter.
                ''' </summary>
                Public ReadOnly Property BETRAGWSL_DESC As String
                    Get
                        Return Me.BETRAGWSLIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create lookup for the BETRAGDATIDBER child, with the same side effect of
                ''' adding a linked row when none matches this PKEY.
                ''' </summary>
                Public ReadOnly Property BETRAGDATIDBER_Row As BETRAGDATIDBERTable.BETRAGDATIDBERRow
                    Get
                        Dim result As BETRAGDATIDBERTable.BETRAGDATIDBERRow
                        Dim childTable As BETRAGDATIDBERTable = Me.GetSafeChildTableProperties("BETRAGDATIDBER")
                        Dim rws As ModelRowCollection _
                            = childTable.IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows(Me.PKEY)
                        ' Zero matches is the only case that creates a row; otherwise the first
                        ' match is returned.
                        If rws.Count <> 0 Then
                            result = rws(0)
                        Else
                            result = childTable.NewRow
                            ' The GUID key and the REFPKEY link follow the same rule as in the
                            ' other two getters.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            childTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Works like BETRAG but on the BETRAGDATIDBER row; an unchanged value, per the
                ''' shared comparison, leaves both columns untouched.
                ''' </summary>
                Public Property BETRAGDAT As String
                    Get
                        Return Me.BETRAGDATIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim row = Me.BETRAGDATIDBER_Row
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the BETRAGDATIDBER row; it matches BETRAGDAT after any change
                ''' made through that setter.
                ''' </summary>
                Public ReadOnly Property BETRAGDAT_DESC As String
                    Get
                        Return Me.BETRAGDATIDBER_Row.VALUE
                    End Get
                End Property
            End Class
#End Region
        End Class
#End Region

#Region "BETRAGIDBERDesignInterface"
        ''' <summary>
        ''' Child table holding one value record per entry row. PKEY is its primary key, REFPKEY
        ''' points at the owning entry's PKEY, and it has ten string columns in ID and VALUE groups
        ''' that the view re-exposes.
        ''' </summary>
        Public Class BETRAGIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Used by Clone; builds the columns without a parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BETRAGIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "BETRAGIDBER" passed here is the key under which the parent's relation, the
            ''' row getter and the view's CreateColumns look this table up.
            ''' </summary>
            Public Sub New(parentTable As BV_BETRAGIDBERTable)
                MyBase.New("BETRAGIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy has the columns but no parent table, since it is built through the
            ''' protected constructor; only Expressions and ExtendedProperties are carried over.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BETRAGIDBERTable

                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)

                Return cln
            End Function

#Region "Columns"
            ''' <summary>
            ''' REFPKEY is the column the entry row indexes on to find its paired record; VALUEDB
            ''' and VALUE are the two columns the entry row's BETRAG setter keeps in step.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
#End Region

#Region "AddColumns"
            ''' <summary>
            ''' PKEY first, then REFPKEY and IDX, then the ID group of five and the VALUE group of
            ''' five; the other two child tables use this same order.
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
#End Region

#Region "NewRow"
            ''' <summary>
            ''' Seeds PKEY with RowIdentifier, which the entry row's getter then replaces with a
            ''' GUID for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BETRAGIDBERRow(Me))
            End Function
#End Region

#Region "RowClass"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BETRAGIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' DesignTable, as opposed to the Viewtable kind reported by the entry table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DesignTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for this child table; every property reaches its column by casting
            ''' _container to BETRAGIDBERTable, which throws for rows held elsewhere.
            ''' </summary>
            Public Class BETRAGIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BETRAGIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BETRAGIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the column the entry row's BETRAG getter returns and its setter
                ''' compares against before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, BETRAGIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
#End Region
        End Class
#End Region

#Region "BETRAGWSLIDBERTableDesignInterface"
        ''' <summary>
        ''' Second child table, with the same thirteen columns as BETRAGIDBERTable; the entry row's
        ''' BETRAGWSL properties read and write it.
        ''' </summary>
        Public Class BETRAGWSLIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("BETRAGWSLIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Its name "BETRAGWSLIDBER" must match the key used by the parent relation, the entry
            ''' row getter and CreateColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BETRAGIDBERTable)
                MyBase.New("BETRAGWSLIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' As in the other child tables, the clone has no parent and only copies Expressions
            ''' and ExtendedProperties.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BETRAGWSLIDBERTable

                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)

                Return cln
            End Function

#Region "Columns"
            ''' <summary>
            ''' Column layout identical to BETRAGIDBERTable, so the view can wrap all three child
            ''' tables with the same ten mappings.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
#End Region

#Region "AddColumns"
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
#End Region

#Region "NewRow"
            ''' <summary>
            ''' PKEY starts as RowIdentifier and is replaced by a GUID when the entry row creates
            ''' the record.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BETRAGWSLIDBERRow(Me))
            End Function
#End Region

#Region "RowClass"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BETRAGWSLIDBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DesignTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row; the casts to BETRAGWSLIDBERTable throw if the row sits in another table.
            ''' </summary>
            Public Class BETRAGWSLIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BETRAGWSLIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BETRAGWSLIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Compared and written by the entry row's BETRAGWSL setter together with VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, BETRAGWSLIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGWSLIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
#End Region
        End Class
#End Region

#Region "BETRAGDATIDBERTableDesignInterface"
        ''' <summary>
        ''' Third child table, same layout again; read and written through the entry row's BETRAGDAT
        ''' properties.
        ''' </summary>
        Public Class BETRAGDATIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("BETRAGDATIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' "BETRAGDATIDBER" is the lookup key shared by the parent relation, the entry row
            ''' getter and CreateColumns.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BETRAGIDBERTable)
                MyBase.New("BETRAGDATIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone keeps only Expressions and ExtendedProperties and has no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cln As ObroFen.Data.ModelTable = New BV_BETRAGIDBERView.BETRAGDATIDBERTable

                Expressions.CopyTo(cln.Expressions)
                ExtendedProperties.CopyTo(cln.ExtendedProperties)

                Return cln
            End Function

#Region "Columns"
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
#End Region

#Region "AddColumns"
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
#End Region

#Region "NewRow"
            ''' <summary>
            ''' Seeds PKEY from RowIdentifier before the entry row may overwrite it with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BETRAGDATIDBERRow(Me))
            End Function
#End Region

#Region "RowClass"
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BETRAGDATIDBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DesignTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row; the casts to BETRAGDATIDBERTable throw for rows held by another table.
            ''' </summary>
            Public Class BETRAGDATIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BETRAGDATIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, BETRAGDATIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Compared and written by the entry row's BETRAGDAT setter together with VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, BETRAGDATIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BETRAGDATIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
#End Region
        End Class
#End Region
    End Class

    Partial Public Class BV_BETRAGIDBERView
        Partial Public Class BV_BETRAGIDBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' Each row-view property casts _container to BV_BETRAGIDBERView and goes through the
            ''' matching view column built in CreateColumns. The DisplayName attributes from
            ''' System.ComponentModel set the labels that binding-aware consumers show; they mostly
            ''' repeat the property name.
            ''' </summary>
            <DisplayName("BETRAGIDBER_ID")>
            Public Property BETRAGIDBER_ID As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_IDFIC")>
            Public Property BETRAGIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDFICColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_IDQMODE")>
            Public Property BETRAGIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_IDINFOCONDPARAM")>
            Public Property BETRAGIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_IDDB")>
            Public Property BETRAGIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUE column is labelled "BETRAGIDBER_DESC", matching the BETRAG_DESC naming on
            ''' the entry row, instead of its property name.
            ''' </summary>
            <DisplayName("BETRAGIDBER_DESC")>
            Public Property BETRAGIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_VALUEFIC")>
            Public Property BETRAGIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_VALUEQMODE")>
            Public Property BETRAGIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGIDBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEDB column carries the bare label "BETRAGIDBER", presenting the stored value
            ''' itself as the field, as the BETRAG property does on the entry row.
            ''' </summary>
            <DisplayName("BETRAGIDBER")>
            Public Property BETRAGIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' BETRAGWSLIDBER group, mapped one-to-one onto the second ten view columns.
            ''' </summary>
            <DisplayName("BETRAGWSLIDBER_ID")>
            Public Property BETRAGWSLIDBER_ID As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_IDFIC")>
            Public Property BETRAGWSLIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDFICColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_IDQMODE")>
            Public Property BETRAGWSLIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_IDINFOCONDPARAM")>
            Public Property BETRAGWSLIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_IDDB")>
            Public Property BETRAGWSLIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the BETRAGWSLIDBER record, labelled "_DESC" as in the first group.
            ''' </summary>
            <DisplayName("BETRAGWSLIDBER_DESC")>
            Public Property BETRAGWSLIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_VALUEFIC")>
            Public Property BETRAGWSLIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_VALUEQMODE")>
            Public Property BETRAGWSLIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGWSLIDBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGWSLIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB labelled with the bare child table name, as in the first group.
            ''' </summary>
            <DisplayName("BETRAGWSLIDBER")>
            Public Property BETRAGWSLIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGWSLIDBER_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' BETRAGDATIDBER group, mapped onto the last ten view columns.
            ''' </summary>
            <DisplayName("BETRAGDATIDBER_ID")>
            Public Property BETRAGDATIDBER_ID As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_IDFIC")>
            Public Property BETRAGDATIDBER_IDFIC As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDFICColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_IDQMODE")>
            Public Property BETRAGDATIDBER_IDQMODE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_IDINFOCONDPARAM")>
            Public Property BETRAGDATIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_IDDB")>
            Public Property BETRAGDATIDBER_IDDB As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE of the BETRAGDATIDBER record, shown under the "_DESC" label.
            ''' </summary>
            <DisplayName("BETRAGDATIDBER_DESC")>
            Public Property BETRAGDATIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_VALUEFIC")>
            Public Property BETRAGDATIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_VALUEQMODE")>
            Public Property BETRAGDATIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("BETRAGDATIDBER_VALUEINFOCONDPARAM")>
            Public Property BETRAGDATIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB of the BETRAGDATIDBER record, shown under the bare table name
            ''' "BETRAGDATIDBER".
            ''' </summary>
            <DisplayName("BETRAGDATIDBER")>
            Public Property BETRAGDATIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BV_BETRAGIDBERView).BETRAGDATIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
