' Models a virtual table BV_BDMERKIDBER that hangs under a P5AKTE table. It owns three child
' tables, BDMERKIDBER, BDMERKDTIDBER and BDMERKPERSIDBER, which share one column set. A view
' flattens all three children into a single row shape. The parent table builds its children, then
' links each child's REFPKEY to its own PKEY. A parent row reaches its children through
' get-or-create accessors: they return the first child whose REFPKEY equals the row's PKEY, or add
' one under a fresh GUID key. The view's CreateColumns binds thirty prefixed columns to the child
' columns, and the row view reads and writes through them.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PW.AKTE

    ''' <summary>
    ''' View registered under the name "P5AKTE_BV_BDMERKIDBER" over a BV_BDMERKIDBERTable. Every
    ''' constructor passes that same name to the base and differs only in how the parent is given.
    ''' Its thirty column fields stay Nothing until CreateColumns fills them. Rows it hands out are
    ''' BV_BDMERKIDBERRowView wrappers made by NewRow.
    ''' </summary>
    Public Class BV_BDMERKIDBERView

        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Unscoped view over the whole virtual table; CreateView picks this overload when it
        ''' receives no parent row at all.
        ''' </summary>
        Public Sub New(ByVal mt As BV_BDMERKIDBERTable)

            MyBase.New("P5AKTE_BV_BDMERKIDBER", mt)

        End Sub

        ''' <summary>
        ''' View limited to the rows that the given relation ties to a P5AKTE row view; CreateView
        ''' selects it when the parent row is a P5AKTERowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same scoping as the row-view overload, but for a plain P5AKTERow; CreateView tests for
        ''' this type only after the P5AKTERowView case has failed.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Overload for a parent that is itself a row view of this virtual table; it matches the
        ''' third type test in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERRowView, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Overload for a plain BV_BDMERKIDBERRow as parent; this is the last specific type
        ''' CreateView tests before falling back to the base implementation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ModelRelation)

            MyBase.New("P5AKTE_BV_BDMERKIDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Builds the flattened column set. For each child table, ten view columns named with the
        ''' child's name as prefix each wrap the matching child column, are stored in a field and
        ''' are added to Columns. Child columns PKEY, REFPKEY and IDX get no view column, so the
        ''' view ends with 3 x 10 = 30 columns. The add order sets the view's column order:
        ''' BDMERKIDBER, then BDMERKDTIDBER, then BDMERKPERSIDBER, each block running from ID to
        ''' VALUEDB.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Get Tables '
            Dim tBDMERKIDBER As BDMERKIDBERTable = CType(Me._tables.Value("BDMERKIDBER"), BDMERKIDBERTable)
            ' The keys used with _tables must equal the names the child tables give their base in
            ' their own constructors. CType throws InvalidCastException if the stored table is
            ' some other reference type.
            Dim tBDMERKDTIDBER As BDMERKDTIDBERTable = CType(Me._tables.Value("BDMERKDTIDBER"), BDMERKDTIDBERTable)
            ' The three table references are only read within this method, so only the child
            ' columns they contribute outlive the call, held inside the new view columns.
            Dim tBDMERKPERSIDBER As BDMERKPERSIDBERTable = CType(Me._tables.Value("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)
            ' Create Columns in Table BDMERKIDBER
            Me._BDMERKIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKIDBER_ID", tBDMERKIDBER.IDColumn)
            ' Each column is stored in its field before Columns.Add, so the public column property
            ' and the Columns collection hand out the same instance.
            Me.Columns.Add(Me._BDMERKIDBER_IDColumn)
            Me._BDMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDFIC", tBDMERKIDBER.IDFICColumn)
            Me.Columns.Add(Me._BDMERKIDBER_IDFICColumn)
            Me._BDMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDQMODE", tBDMERKIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._BDMERKIDBER_IDQMODEColumn)
            Me._BDMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDINFOCONDPARAM", tBDMERKIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BDMERKIDBER_IDINFOCONDPARAMColumn)
            Me._BDMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_IDDB", tBDMERKIDBER.IDDBColumn)
            Me.Columns.Add(Me._BDMERKIDBER_IDDBColumn)
            ' Each child's VALUE column is the one the row view labels with a _DESC display name,
            ' whereas VALUEDB is labelled with the bare child table name.
            Me._BDMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUE", tBDMERKIDBER.VALUEColumn)
            Me.Columns.Add(Me._BDMERKIDBER_VALUEColumn)
            Me._BDMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEFIC", tBDMERKIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._BDMERKIDBER_VALUEFICColumn)
            Me._BDMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEQMODE", tBDMERKIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._BDMERKIDBER_VALUEQMODEColumn)
            Me._BDMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEINFOCONDPARAM", tBDMERKIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BDMERKIDBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB closes each block; BV_BDMERKIDBERRow.BDMERK reads this same child column
            ' directly on the table row, without going through the view.
            Me._BDMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKIDBER_VALUEDB", tBDMERKIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._BDMERKIDBER_VALUEDBColumn)
            ' Create Columns in Table BDMERKDTIDBER
            Me._BDMERKDTIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_ID", tBDMERKDTIDBER.IDColumn)
            ' Same ten-column pattern as the first block, now wrapping BDMERKDTIDBERTable. The
            ' prefix keeps the names unique, because all three children use identical column
            ' names.
            Me.Columns.Add(Me._BDMERKDTIDBER_IDColumn)
            Me._BDMERKDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDFIC", tBDMERKDTIDBER.IDFICColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_IDFICColumn)
            Me._BDMERKDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDQMODE", tBDMERKDTIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_IDQMODEColumn)
            Me._BDMERKDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDINFOCONDPARAM", tBDMERKDTIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_IDINFOCONDPARAMColumn)
            Me._BDMERKDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_IDDB", tBDMERKDTIDBER.IDDBColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_IDDBColumn)
            Me._BDMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUE", tBDMERKDTIDBER.VALUEColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_VALUEColumn)
            Me._BDMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEFIC", tBDMERKDTIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_VALUEFICColumn)
            Me._BDMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEQMODE", tBDMERKDTIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_VALUEQMODEColumn)
            Me._BDMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEINFOCONDPARAM", tBDMERKDTIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
            Me._BDMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKDTIDBER_VALUEDB", tBDMERKDTIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._BDMERKDTIDBER_VALUEDBColumn)
            ' Create Columns in Table BDMERKPERSIDBER
            Me._BDMERKPERSIDBER_IDColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_ID", tBDMERKPERSIDBER.IDColumn)
            ' The last block wraps BDMERKPERSIDBERTable. A column added to a child table only
            ' reaches this view if a field, a property and an Add call for it are also written in
            ' this method.
            Me.Columns.Add(Me._BDMERKPERSIDBER_IDColumn)
            Me._BDMERKPERSIDBER_IDFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDFIC", tBDMERKPERSIDBER.IDFICColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_IDFICColumn)
            Me._BDMERKPERSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDQMODE", tBDMERKPERSIDBER.IDQMODEColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_IDQMODEColumn)
            Me._BDMERKPERSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDINFOCONDPARAM", tBDMERKPERSIDBER.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_IDINFOCONDPARAMColumn)
            Me._BDMERKPERSIDBER_IDDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_IDDB", tBDMERKPERSIDBER.IDDBColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_IDDBColumn)
            Me._BDMERKPERSIDBER_VALUEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUE", tBDMERKPERSIDBER.VALUEColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_VALUEColumn)
            Me._BDMERKPERSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEFIC", tBDMERKPERSIDBER.VALUEFICColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_VALUEFICColumn)
            Me._BDMERKPERSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEQMODE", tBDMERKPERSIDBER.VALUEQMODEColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_VALUEQMODEColumn)
            Me._BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEINFOCONDPARAM", tBDMERKPERSIDBER.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
            Me._BDMERKPERSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BDMERKPERSIDBER_VALUEDB", tBDMERKPERSIDBER.VALUEDBColumn)
            Me.Columns.Add(Me._BDMERKPERSIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Backing fields are Protected, so derived views can also assign them. Each stays Nothing
        ''' until CreateColumns runs, and its read-only property just returns the field.
        ''' </summary>
        Protected _BDMERKIDBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_IDColumn
            End Get
        End Property
        Protected _BDMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_IDFICColumn
            End Get
        End Property
        Protected _BDMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_IDQMODEColumn
            End Get
        End Property
        Protected _BDMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BDMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_IDDBColumn
            End Get
        End Property
        Protected _BDMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEColumn
            End Get
        End Property
        Protected _BDMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEFICColumn
            End Get
        End Property
        Protected _BDMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _BDMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BDMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The BDMERKDTIDBER column fields follow the same pattern as the BDMERKIDBER group and are
        ''' filled in the second block of CreateColumns.
        ''' </summary>
        Protected _BDMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_IDColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_IDFICColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_IDQMODEColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_IDDBColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEFICColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BDMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKDTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKDTIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' The BDMERKPERSIDBER column fields are filled in the third block of CreateColumns. The
        ''' row view casts its container to this view and reads these properties to route each of
        ''' its own properties.
        ''' </summary>
        Protected _BDMERKPERSIDBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_IDColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_IDFICColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_IDQMODEColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_IDDBColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEFICColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BDMERKPERSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property BDMERKPERSIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._BDMERKPERSIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps an inner table row in the typed row view. The CType throws InvalidCastException if
        ''' innerRow is not a BV_BDMERKIDBERRow, so this view works only over rows of
        ''' BV_BDMERKIDBERTable.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))

        End Function
        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so the two members must be changed
        ''' together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type

            Get
                Return GetType(BV_BDMERKIDBERRowView)
            End Get

        End Property
        Partial Public Class BV_BDMERKIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' IDX starts at 0. Within this table it is touched only through the row's IDX
            ''' property, and the view exposes no column for it.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' Primary key with default Nothing; InitRow overwrites it with RowIdentifier as soon
            ''' as NewRow builds a row. The child accessors search children by this value.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Reference column with default Nothing. Here only the row's REFPKEY setter writes it,
            ''' unlike the child tables' REFPKEY, which the accessors set to this table's PKEY.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Parameterless construction adds the three key columns and calls InitClass. It builds
            ''' no child tables and no relations, and Clone uses it, so a clone has none of the
            ''' three children.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BV_BDMERKIDBER")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Normal construction under a P5AKTE table, and the order matters. AddColumns supplies
            ''' PKEY. CreateChildTables has to run before CreateRelation, because each relation
            ''' looks up the child's REFPKEY column by table name. InitClass runs last, after all
            ''' columns and relations exist.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)

                MyBase.New("BV_BDMERKIDBER", parentTable)
                AddColumns()
                CreateChildTables()
                ' add parent-child-relation (A3: P5AKTE->BV_BDMERKIDBER) '
                Me.CreateRelation("BV_BDMERKIDBER_BDMERKIDBER", Me.Columns.Column("PKEY"), Me.Column("BDMERKIDBER", "REFPKEY"), True)
                Me.CreateRelation("BV_BDMERKIDBER_BDMERKDTIDBER", Me.Columns.Column("PKEY"), Me.Column("BDMERKDTIDBER", "REFPKEY"), True)
                Me.CreateRelation("BV_BDMERKIDBER_BDMERKPERSIDBER", Me.Columns.Column("PKEY"), Me.Column("BDMERKPERSIDBER", "REFPKEY"), True)
                InitClass()

            End Sub

            ''' <summary>
            ''' Copies only Expressions and ExtendedProperties into a fresh table built by the
            ''' parameterless constructor; rows, child tables and relations are not carried over.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim dt = New BV_BDMERKIDBERTable
                Me.Expressions.CopyTo(dt.Expressions)
                Me.ExtendedProperties.CopyTo(dt.ExtendedProperties)

                Return dt

            End Function

            ''' <summary>
            ''' Adds IDX, PKEY, REFPKEY in that order, while the child tables add PKEY first; column
            ''' positions therefore differ between this table and its children.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)

            End Sub

            ''' <summary>
            ''' Each child constructor receives Me as parent. The variable t is reassigned and never
            ''' read, so only the construction itself matters: the relations and the row accessors
            ''' later reach these children by name through this table. A derived table that
            ''' overrides this must still provide tables named BDMERKIDBER, BDMERKDTIDBER and
            ''' BDMERKPERSIDBER.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim t As ObroFen.Data.ModelTable = New BDMERKIDBERTable(Me)
                t = New BDMERKDTIDBERTable(Me)
                t = New BDMERKPERSIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow, testing top to bottom so
            ''' the first match wins. Nothing yields an unscoped view. P5AKTE row views and rows,
            ''' then this table's own row views and rows, yield views scoped through parentRelation.
            ''' Any other type drops to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then

                    Return New BV_BDMERKIDBERView(Me)

                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then

                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)

                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then

                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

                ElseIf TypeOf (parentRow) Is BV_BDMERKIDBERView.BV_BDMERKIDBERRowView Then

                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERRowView), parentRelation)

                ElseIf TypeOf (parentRow) Is BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then

                    Return New BV_BDMERKIDBERView(DirectCast(parentRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)

                End If

                ' Reached only when parentRow is not Nothing and matches none of the four row
                ' types tested above.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            ''' <summary>
            ''' Seeds PKEY with RowIdentifier so each new row has a key. Children are found later by
            ''' matching their REFPKEY to this PKEY, so changing PKEY afterwards makes the accessors
            ''' miss the old children and create new ones.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Builds the typed row and runs it through InitRow. Callers such as the child
            ''' accessors add the row with a separate AddRow call.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New BV_BDMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(BV_BDMERKIDBERRow)
                End Get

            End Property

            ''' <summary>
            ''' Marks this table as P5Content_Virt, while each of its three child tables reports
            ''' P5Content.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return PatConstants.enumTableKind.P5Content_Virt
                End Get

            End Property

            ''' <summary>
            ''' Typed row of the virtual table. Its column properties cast _container to
            ''' BV_BDMERKIDBERTable, so the row must live in that table. The special properties
            ''' treat each child table as one row per parent, always using the first match found.
            ''' </summary>
            Public Class BV_BDMERKIDBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_BDMERKIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property IDX() As Integer

                    Get
                        ' Reads through the container's IDXColumn field rather than by name, so it
                        ' relies on that field being the instance that AddColumns put into
                        ' Columns.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, BV_BDMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, BV_BDMERKIDBERTable).IDXColumn, value)
                    End Set

                End Property

                Public Property PKEY() As String

                    Get
                        ' PKEY is the value the special accessors match against each child's
                        ' REFPKEY, so it links this row to its three child rows.
                        Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERTable).PKEYColumn, value)
                    End Set

                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERTable).REFPKEYColumn, value)
                    End Set

                End Property

#Region "Special Properties"
                ''' <summary>
                ''' Get-or-create: returns the first BDMERKIDBER row whose REFPKEY equals this row's
                ''' PKEY, else creates, links and adds one. Reading it can add a row. Example: PKEY
                ''' "k1" with no child yields a new row with REFPKEY "k1" and a 32-hex-digit GUID
                ''' key. The next read finds that row through the index, so no second child is made.
                ''' </summary>
                Public ReadOnly Property BDMERKIDBER_Row() As BDMERKIDBERTable.BDMERKIDBERRow

                    Get

                        Dim result As BDMERKIDBERTable.BDMERKIDBERRow

                        ' The child is requested by the same name its constructor used. DirectCast
                        ' throws InvalidCastException if the returned table is not a
                        ' BDMERKIDBERTable.
                        With DirectCast(Me.GetSafeChildTableProperties("BDMERKIDBER"), BDMERKIDBERTable)

                            ' Looks up child rows through the index on REFPKEY, keyed by this
                            ' row's PKEY. If several rows share the key, only rows(0) is used and
                            ' the rest are ignored.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(Me.PKEY)

                            If rows.Count <> 0 Then

                                result = DirectCast(rows(0), BDMERKIDBERTable.BDMERKIDBERRow)

                            Else

                                ' NewRow already set the child's PKEY from RowIdentifier; the next
                                ' line replaces it with a GUID in "N" format, which is 32 hex
                                ' digits without hyphens.
                                result = DirectCast(.NewRow(), BDMERKIDBERTable.BDMERKIDBERRow)
                                result.PKEY = Guid.NewGuid().ToString("N")
                                ' REFPKEY is set before AddRow, so the row joins the table already
                                ' carrying the link to this parent that the index lookup above
                                ' searches for.
                                result.REFPKEY = Me.PKEY
                                .AddRow(result)

                            End If

                        End With

                        Return result

                    End Get

                End Property

                ''' <summary>
                ''' The getter returns VALUEDB of the linked BDMERKIDBER row and creates that row
                ''' first if missing. The setter writes VALUEDB and VALUE only when the comparer
                ''' finds VALUEDB differs from the new value. Example: with VALUEDB "A" and VALUE
                ''' "d", setting "B" leaves both "B". Setting "A" writes nothing, so VALUE stays
                ''' "d".
                ''' </summary>
                Public Property BDMERK() As String

                    Get

                        Return BDMERKIDBER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        ' With evaluates BDMERKIDBER_Row once, so the index lookup or row creation
                        ' happens a single time for the comparison and both writes.
                        With BDMERKIDBER_Row

                            ' Only VALUEDB is compared and VALUE is never consulted, so a VALUE
                            ' that differs while VALUEDB already matches is left unchanged.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then

                                .VALUEDB = value
                                ' Copies the raw value into VALUE as well, so after any change
                                ' BDMERK_DESC reads the same text as BDMERK until VALUE is written
                                ' elsewhere.
                                .VALUE = value

                            End If

                        End With

                    End Set

                End Property

                ''' <summary>
                ''' Returns VALUE of the linked child row; like BDMERK, even this read may create
                ''' and add the child row if none exists yet.
                ''' </summary>
                Public ReadOnly Property BDMERK_DESC() As String

                    Get

                        Return BDMERKIDBER_Row.VALUE

                    End Get

                End Property

                ''' <summary>
                ''' Same get-or-create rule as BDMERKIDBER_Row, but against BDMERKDTIDBERTable.
                ''' Repeated reads return the same row, because the first read adds it under this
                ''' row's PKEY.
                ''' </summary>
                Public ReadOnly Property BDMERKDTIDBER_Row() As BDMERKDTIDBERTable.BDMERKDTIDBERRow

                    Get

                        Dim result As BDMERKDTIDBERTable.BDMERKDTIDBERRow

                        With DirectCast(Me.GetSafeChildTableProperties("BDMERKDTIDBER"), BDMERKDTIDBERTable)

                            ' The index on the child's REFPKEY column is queried with this row's
                            ' PKEY. The result decides between reuse and creation, and only its
                            ' count and first element are read.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(Me.PKEY)

                            If rows.Count <> 0 Then

                                result = DirectCast(rows(0), BDMERKDTIDBERTable.BDMERKDTIDBERRow)

                            Else

                                ' The new child gets its PKEY from RowIdentifier in InitRow. The
                                ' GUID assigned next replaces that value before the row is added
                                ' to the table.
                                result = DirectCast(.NewRow(), BDMERKDTIDBERTable.BDMERKDTIDBERRow)
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = Me.PKEY
                                .AddRow(result)

                            End If

                        End With

                        Return result

                    End Get

                End Property

                ''' <summary>
                ''' Reads VALUEDB of the BDMERKDTIDBER child and creates the child on first access.
                ''' The setter follows the same compare-then-write-both rule as BDMERK.
                ''' </summary>
                Public Property BDMERKDT() As String

                    Get

                        Return BDMERKDTIDBER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        With BDMERKDTIDBER_Row

                            ' The string comparer decides whether anything is written at all; when
                            ' it reports equality, neither VALUEDB nor VALUE changes and the child
                            ' row stays as it was.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then

                                .VALUEDB = value
                                .VALUE = value

                            End If

                        End With

                    End Set

                End Property

                ''' <summary>
                ''' Description side of BDMERKDT: returns the child's VALUE, which the BDMERKDT
                ''' setter overwrites with the same text it stores in VALUEDB.
                ''' </summary>
                Public ReadOnly Property BDMERKDT_DESC() As String

                    Get

                        Return BDMERKDTIDBER_Row.VALUE

                    End Get

                End Property

                ''' <summary>
                ''' Get-or-create for the third child table, BDMERKPERSIDBERTable; the lookup, GUID
                ''' key and REFPKEY link match the other two accessors.
                ''' </summary>
                Public ReadOnly Property BDMERKPERSIDBER_Row() As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow

                    Get

                        Dim result As BDMERKPERSIDBERTable.BDMERKPERSIDBERRow

                        With DirectCast(Me.GetSafeChildTableProperties("BDMERKPERSIDBER"), BDMERKPERSIDBERTable)

                            ' As in the other accessors, a child whose REFPKEY was set to another
                            ' parent's key is not found here, and a new child is created instead.
                            Dim rows As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(Me.PKEY)

                            If rows.Count <> 0 Then

                                result = DirectCast(rows(0), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)

                            Else

                                ' A child made here starts with only PKEY and REFPKEY set; IDX
                                ' keeps its default 0 and the string columns stay Nothing until
                                ' written.
                                result = DirectCast(.NewRow(), BDMERKPERSIDBERTable.BDMERKPERSIDBERRow)
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = Me.PKEY
                                .AddRow(result)

                            End If

                        End With

                        Return result

                    End Get

                End Property

                ''' <summary>
                ''' Reads VALUEDB of the BDMERKPERSIDBER child. Writing copies the value into both
                ''' VALUEDB and VALUE, but only when VALUEDB actually changes.
                ''' </summary>
                Public Property BDMERKPERS() As String

                    Get

                        Return BDMERKPERSIDBER_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        With BDMERKPERSIDBER_Row

                            ' Same guard as BDMERK and BDMERKDT: the comparison looks only at
                            ' VALUEDB, and its equality rule is whatever Compare.String applies.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value)) Then

                                .VALUEDB = value
                                .VALUE = value

                            End If

                        End With

                    End Set

                End Property

                ''' <summary>
                ''' Returns the BDMERKPERSIDBER child's VALUE. This read may add the child row just
                ''' as the other accessors do.
                ''' </summary>
                Public ReadOnly Property BDMERKPERS_DESC() As String

                    Get

                        Return BDMERKPERSIDBER_Row.VALUE

                    End Get

                End Property

#End Region

            End Class

        End Class

        Partial Public Class BDMERKIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Child primary key, seeded from RowIdentifier by InitRow. The parent's get-or-create
            ''' accessor then replaces it with a GUID string before adding the row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning BV_BDMERKIDBER row. Both the relation built in the
            ''' parent's constructor and the accessors' REFPKEY index rely on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX starts at 0 and has no counterpart among the thirty view columns.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' ID through VALUEDB are the ten columns the view mirrors under the BDMERKIDBER_
            ''' prefix, and all of them default to Nothing.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is the column the parent row's BDMERK reads and compares; its setter also
            ''' copies the new value into VALUE.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Parameterless form, used by Clone, builds the same columns without a parent table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BDMERKIDBER")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' The name "BDMERKIDBER" must match the lookups in the view's CreateColumns, in the
            ''' parent's CreateRelation and in GetSafeChildTableProperties, or none of them will
            ''' find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)

                MyBase.New("BDMERKIDBER", parentTable)
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Returns a fresh parentless table with copied Expressions and ExtendedProperties; no
            ''' rows are copied.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim dt = New BDMERKIDBERTable
                Me.Expressions.CopyTo(dt.Expressions)
                Me.ExtendedProperties.CopyTo(dt.ExtendedProperties)

                Return dt

            End Function

            ''' <summary>
            ''' Adds PKEY, REFPKEY and IDX, then the ten value columns; the other two child tables
            ''' use the same order.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Seeds PKEY from RowIdentifier. For rows created by the parent's accessor, this seed
            ''' is replaced by a GUID before AddRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Only builds and seeds the typed row; the parent's accessor sets the keys and then
            ''' calls AddRow itself.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New BDMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(BDMERKIDBERRow)
                End Get

            End Property

            ''' <summary>
            ''' Reports P5Content, unlike the parent table's P5Content_Virt.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return PatConstants.enumTableKind.P5Content
                End Get

            End Property

            ''' <summary>
            ''' Typed child row. Each property casts _container to BDMERKIDBERTable, so the row must
            ''' belong to that table and no other.
            ''' </summary>
            Public Class BDMERKIDBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BDMERKIDBERTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Key read by the parent's accessor only for rows it creates. Existing rows are
                ''' matched by REFPKEY, never by this value.
                ''' </summary>
                Public Property PKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).PKEYColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Must equal the parent row's PKEY for the parent's accessor to find this row; the
                ''' accessor sets it when it creates the row.
                ''' </summary>
                Public Property REFPKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).REFPKEYColumn, value)
                    End Set

                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, BDMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, BDMERKIDBERTable).IDXColumn, value)
                    End Set

                End Property

                Public Property ID() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDColumn, value)
                    End Set

                End Property

                Public Property IDFIC() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDFICColumn, value)
                    End Set

                End Property

                Public Property IDQMODE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDQMODEColumn, value)
                    End Set

                End Property

                Public Property IDINFOCONDPARAM() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set

                End Property

                Public Property IDDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).IDDBColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Description column, which the parent's BDMERK setter writes together with
                ''' VALUEDB and which BDMERK_DESC returns.
                ''' </summary>
                Public Property VALUE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEColumn, newValue)
                    End Set

                End Property

                Public Property VALUEFIC() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEFICColumn, value)
                    End Set

                End Property

                Public Property VALUEQMODE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEQMODEColumn, value)
                    End Set

                End Property

                Public Property VALUEINFOCONDPARAM() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Raw value column read by the parent's BDMERK getter and compared by its setter
                ''' before any write.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKIDBERTable).VALUEDBColumn, value)
                    End Set

                End Property

            End Class

        End Class

        Partial Public Class BDMERKDTIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Columns mirror BDMERKIDBERTable one for one; the view exposes ten of them under the
            ''' BDMERKDTIDBER_ prefix.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Link back to the parent row's PKEY. The parent's second relation and its
            ''' BDMERKDTIDBER_Row accessor both depend on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Parentless form used by Clone; it adds the columns and calls InitClass without
            ''' attaching this table to any parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BDMERKDTIDBER")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Registers under the name "BDMERKDTIDBER", which the view, the parent's relation and
            ''' the parent row's accessor all use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)

                MyBase.New("BDMERKDTIDBER", parentTable)
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Same shallow clone as the first child: Expressions and ExtendedProperties are
            ''' copied, rows are not.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim dt = New BDMERKDTIDBERTable
                Me.Expressions.CopyTo(dt.Expressions)
                Me.ExtendedProperties.CopyTo(dt.ExtendedProperties)

                Return dt

            End Function

            ''' <summary>
            ''' Column order matches the other children, so positional access treats all three
            ''' tables alike.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Seeds PKEY from RowIdentifier; BDMERKDTIDBER_Row overwrites it with a GUID on rows
            ''' it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Returns a seeded but unattached row; BDMERKDTIDBER_Row adds it with AddRow after
            ''' linking it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New BDMERKDTIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(BDMERKDTIDBERRow)
                End Get

            End Property

            ''' <summary>
            ''' Plain content kind, as for the other two child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return PatConstants.enumTableKind.P5Content
                End Get

            End Property

            ''' <summary>
            ''' Typed row of BDMERKDTIDBERTable; its properties cast _container to that table and
            ''' use its column fields.
            ''' </summary>
            Public Class BDMERKDTIDBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BDMERKDTIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).PKEYColumn, value)
                    End Set

                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).REFPKEYColumn, value)
                    End Set

                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, BDMERKDTIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, BDMERKDTIDBERTable).IDXColumn, value)
                    End Set

                End Property

                Public Property ID() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDColumn, value)
                    End Set

                End Property

                Public Property IDFIC() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDFICColumn, value)
                    End Set

                End Property

                Public Property IDQMODE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDQMODEColumn, value)
                    End Set

                End Property

                Public Property IDINFOCONDPARAM() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set

                End Property

                Public Property IDDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).IDDBColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Written by the parent's BDMERKDT setter together with VALUEDB, and read back by
                ''' BDMERKDT_DESC.
                ''' </summary>
                Public Property VALUE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEColumn, newValue)
                    End Set

                End Property

                Public Property VALUEFIC() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEFICColumn, value)
                    End Set

                End Property

                Public Property VALUEQMODE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEQMODEColumn, value)
                    End Set

                End Property

                Public Property VALUEINFOCONDPARAM() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Read and compared by the parent's BDMERKDT property, which writes it only when
                ''' the comparer sees a change.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKDTIDBERTable).VALUEDBColumn, value)
                    End Set

                End Property

            End Class

        End Class

        Partial Public Class BDMERKPERSIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' Third child with the same thirteen columns; the view exposes ten of them under the
            ''' BDMERKPERSIDBER_ prefix.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Link to the parent row's PKEY, set by BDMERKPERSIDBER_Row on rows it creates and
            ''' used by its index lookup.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' Parentless form reached through Clone; no relation to a BV_BDMERKIDBER table exists
            ''' for a table built this way.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BDMERKPERSIDBER")
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' The name "BDMERKPERSIDBER" is what the view's table lookup, the parent's third
            ''' relation and the parent row's accessor search for.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_BDMERKIDBERTable)

                MyBase.New("BDMERKPERSIDBER", parentTable)
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Clones only Expressions and ExtendedProperties into a new parentless table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Dim dt = New BDMERKPERSIDBERTable
                Me.Expressions.CopyTo(dt.Expressions)
                Me.ExtendedProperties.CopyTo(dt.ExtendedProperties)

                Return dt

            End Function

            ''' <summary>
            ''' Same column order as the other two child tables, with PKEY first.
            ''' </summary>
            Protected Sub AddColumns()

                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' PKEY seed from RowIdentifier; the parent's accessor replaces it with a GUID before
            ''' the row is added.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Creates and seeds a row without adding it; the caller decides when AddRow runs.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New BDMERKPERSIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type

                Get
                    Return GetType(BDMERKPERSIDBERRow)
                End Get

            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind

                Get
                    Return PatConstants.enumTableKind.P5Content
                End Get

            End Property

            ''' <summary>
            ''' Typed row of BDMERKPERSIDBERTable; like the other child rows, it must live in its
            ''' own table for the casts to succeed.
            ''' </summary>
            Public Class BDMERKPERSIDBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BDMERKPERSIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).PKEYColumn, value)
                    End Set

                End Property

                Public Property REFPKEY() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).REFPKEYColumn, value)
                    End Set

                End Property

                Public Property IDX() As Integer

                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDXColumn, value)
                    End Set

                End Property

                Public Property ID() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDColumn, value)
                    End Set

                End Property

                Public Property IDFIC() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDFICColumn, value)
                    End Set

                End Property

                Public Property IDQMODE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDQMODEColumn, value)
                    End Set

                End Property

                Public Property IDINFOCONDPARAM() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set

                End Property

                Public Property IDDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).IDDBColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Description value set by BDMERKPERS together with VALUEDB and returned by
                ''' BDMERKPERS_DESC.
                ''' </summary>
                Public Property VALUE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEColumn, newValue)
                    End Set

                End Property

                Public Property VALUEFIC() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEFICColumn, value)
                    End Set

                End Property

                Public Property VALUEQMODE() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEQMODEColumn, value)
                    End Set

                End Property

                Public Property VALUEINFOCONDPARAM() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set

                End Property

                ''' <summary>
                ''' Raw value behind the parent row's BDMERKPERS property; the setter compares it
                ''' first and writes only on a change.
                ''' </summary>
                Public Property VALUEDB() As String

                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, BDMERKPERSIDBERTable).VALUEDBColumn, value)
                    End Set

                End Property

            End Class

        End Class

        Partial Public Class BV_BDMERKIDBERRowView

            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Row view properties route through the view's column fields, so they work only after
            ''' CreateColumns has set them. Each DisplayName repeats the property name, except that
            ''' VALUE shows as the table name plus _DESC and VALUEDB as the bare table name. That
            ''' mirrors the BDMERK / BDMERK_DESC pair on the table row.
            ''' </summary>
            <DisplayName("BDMERKIDBER_ID")>
            Public Property BDMERKIDBER_ID() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_IDFIC")>
            Public Property BDMERKIDBER_IDFIC() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDFICColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_IDQMODE")>
            Public Property BDMERKIDBER_IDQMODE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDQMODEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_IDINFOCONDPARAM")>
            Public Property BDMERKIDBER_IDINFOCONDPARAM() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDINFOCONDPARAMColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_IDDB")>
            Public Property BDMERKIDBER_IDDB() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_IDDBColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' Display name BDMERKIDBER_DESC labels the child's VALUE column, the same value that
            ''' BDMERK_DESC returns on the table row.
            ''' </summary>
            <DisplayName("BDMERKIDBER_DESC")>
            Public Property BDMERKIDBER_VALUE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_VALUEFIC")>
            Public Property BDMERKIDBER_VALUEFIC() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEFICColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_VALUEQMODE")>
            Public Property BDMERKIDBER_VALUEQMODE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEQMODEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKIDBER_VALUEINFOCONDPARAM() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' Displayed as "BDMERKIDBER", this exposes the child's VALUEDB. Writing it here goes
            ''' straight to the view column, without the parent row's compare-and-copy-to-VALUE
            ''' logic.
            ''' </summary>
            <DisplayName("BDMERKIDBER")>
            Public Property BDMERKIDBER_VALUEDB() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKIDBER_VALUEDBColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_ID")>
            Public Property BDMERKDTIDBER_ID() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_IDFIC")>
            Public Property BDMERKDTIDBER_IDFIC() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDFICColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_IDQMODE")>
            Public Property BDMERKDTIDBER_IDQMODE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDQMODEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_IDINFOCONDPARAM")>
            Public Property BDMERKDTIDBER_IDINFOCONDPARAM() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDINFOCONDPARAMColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_IDDB")>
            Public Property BDMERKDTIDBER_IDDB() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_IDDBColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' BDMERKDTIDBER_DESC labels the second child's VALUE column, following the same
            ''' pattern as the first block.
            ''' </summary>
            <DisplayName("BDMERKDTIDBER_DESC")>
            Public Property BDMERKDTIDBER_VALUE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_VALUEFIC")>
            Public Property BDMERKDTIDBER_VALUEFIC() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEFICColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_VALUEQMODE")>
            Public Property BDMERKDTIDBER_VALUEQMODE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEQMODEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKDTIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKDTIDBER_VALUEINFOCONDPARAM() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' Displayed as "BDMERKDTIDBER"; it sets VALUEDB alone, unlike the table row's BDMERKDT
            ''' setter, which also updates VALUE.
            ''' </summary>
            <DisplayName("BDMERKDTIDBER")>
            Public Property BDMERKDTIDBER_VALUEDB() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKDTIDBER_VALUEDBColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_ID")>
            Public Property BDMERKPERSIDBER_ID() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_IDFIC")>
            Public Property BDMERKPERSIDBER_IDFIC() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDFICColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_IDQMODE")>
            Public Property BDMERKPERSIDBER_IDQMODE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDQMODEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_IDINFOCONDPARAM")>
            Public Property BDMERKPERSIDBER_IDINFOCONDPARAM() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDINFOCONDPARAMColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_IDDB")>
            Public Property BDMERKPERSIDBER_IDDB() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_IDDBColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' BDMERKPERSIDBER_DESC labels the third child's VALUE column, matching BDMERKPERS_DESC
            ''' on the table row.
            ''' </summary>
            <DisplayName("BDMERKPERSIDBER_DESC")>
            Public Property BDMERKPERSIDBER_VALUE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_VALUEFIC")>
            Public Property BDMERKPERSIDBER_VALUEFIC() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEFICColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_VALUEQMODE")>
            Public Property BDMERKPERSIDBER_VALUEQMODE() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEQMODEColumn, value)
                End Set

            End Property

            <DisplayName("BDMERKPERSIDBER_VALUEINFOCONDPARAM")>
            Public Property BDMERKPERSIDBER_VALUEINFOCONDPARAM() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set

            End Property

            ''' <summary>
            ''' Displayed as "BDMERKPERSIDBER", this is the last of the thirty view properties and
            ''' reads or writes the third child's VALUEDB column.
            ''' </summary>
            <DisplayName("BDMERKPERSIDBER")>
            Public Property BDMERKPERSIDBER_VALUEDB() As String

                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, BV_BDMERKIDBERView).BDMERKPERSIDBER_VALUEDBColumn, value)
                End Set

            End Property

        End Class

    End Class

End Namespace
