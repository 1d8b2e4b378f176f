' Pairs each parent row with one detail row in a VARFLDIDBER child table, and flattens that
' child's columns into a view for binding. BV_VARFLDIDBERTable holds only IDX, PKEY and REFPKEY.
' When it is built under a P5ADRS parent, it creates the VARFLDIDBER child table and links its own
' PKEY to the child's REFPKEY. Its typed row finds the matching child row through a REFPKEY index,
' creating it with a fresh GUID key the first time it is read, and exposes the child's VALUEDB and
' VALUE as VARFLD and VARFLD_DESC. BV_VARFLDIDBERView wraps ten child columns as view columns with
' a VARFLDIDBER_ prefix, and BV_VARFLDIDBERRowView reads and writes them under those names.
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.PW.ADRS
Partial Public Class BV_VARFLDIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    'ViewColumns
    Protected _VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These column fields are assigned only in CreateColumns, and the read-only properties below
    ''' return them unchanged, so they hold Nothing until CreateColumns has run.
    ''' </summary>
    Protected _VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

    ''' <summary>
    ''' Builds a view over the whole table; CreateView uses it when no parent row is given. Every
    ''' constructor passes the same view name to the base.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VARFLDIDBERTable)
        MyBase.New("P5ADRS_BV_VARFLDIDBER", mt)
    End Sub

    ''' <summary>
    ''' This and the next three constructors scope the view to one parent row reached through
    ''' relation; they differ only in the parent row type they accept.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_VARFLDIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5ADRS_BV_VARFLDIDBER", parentRow, relation)
    End Sub

#Region "CreateColumns"
    ''' <summary>
    ''' Takes the child table stored under the key "VARFLDIDBER" in _tables and wraps ten of its
    ''' columns, all except PKEY, REFPKEY and IDX. The assignment to a VARFLDIDBERTable variable
    ''' fails at run time if that entry is another type. Each field is set before its column is
    ''' added, so the properties below return the same instances the view holds.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        Dim d As VARFLDIDBERTable = _tables("VARFLDIDBER")
        _VARFLDIDBER_IDColumn = New ModelColumn(Of String, String)("VARFLDIDBER_ID", d.IDColumn)
        Me.Columns.Add(_VARFLDIDBER_IDColumn)
        _VARFLDIDBER_IDFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDFIC", d.IDFICColumn)
        Me.Columns.Add(_VARFLDIDBER_IDFICColumn)
        _VARFLDIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDQMODE", d.IDQMODEColumn)
        Me.Columns.Add(_VARFLDIDBER_IDQMODEColumn)
        _VARFLDIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDINFOCONDPARAM", d.IDINFOCONDPARAMColumn)
        Me.Columns.Add(_VARFLDIDBER_IDINFOCONDPARAMColumn)
        _VARFLDIDBER_IDDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_IDDB", d.IDDBColumn)
        Me.Columns.Add(_VARFLDIDBER_IDDBColumn)
        ' VALUE and VALUEDB are the child columns the table row exposes as VARFLD_DESC and VARFLD;
        ' the row view gives them the matching display names VARFLDIDBER_DESC and VARFLDIDBER.
        _VARFLDIDBER_VALUEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUE", d.VALUEColumn)
        Me.Columns.Add(_VARFLDIDBER_VALUEColumn)
        _VARFLDIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEFIC", d.VALUEFICColumn)
        Me.Columns.Add(_VARFLDIDBER_VALUEFICColumn)
        _VARFLDIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEQMODE", d.VALUEQMODEColumn)
        Me.Columns.Add(_VARFLDIDBER_VALUEQMODEColumn)
        _VARFLDIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(_VARFLDIDBER_VALUEINFOCONDPARAMColumn)
        _VARFLDIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VARFLDIDBER_VALUEDB", d.VALUEDBColumn)
        Me.Columns.Add(_VARFLDIDBER_VALUEDBColumn)
    End Sub
#End Region

#Region "Columns property"

    Public ReadOnly Property VARFLDIDBER_IDColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_IDFICColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_IDDBColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property VARFLDIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _VARFLDIDBER_VALUEDBColumn
        End Get
    End Property


    ''' <summary>
    ''' Wraps each inner row in the typed row view so its VARFLDIDBER_ properties can read through
    ''' this view's columns; RowType below reports the same class.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VARFLDIDBERRowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_VARFLDIDBERRowView)
        End Get
    End Property
#End Region

#Region "BV_VARFLDIDBERTable"

    ''' <summary>
    ''' Holds the parent-side rows with only IDX, PKEY and REFPKEY; every other value lives in the
    ''' VARFLDIDBER child table this table creates.
    ''' </summary>
    Public Class BV_VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Columns"

        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' PKEY is the only column flagged as key; the child relation and the VARFLDIDBER_Row
        ''' lookup both start from its value.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

#End Region

#Region "Special Constructor"
        ''' <summary>
        ''' Parentless constructor used by Clone. It adds the three columns but creates no child
        ''' table and no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_VARFLDIDBER")
            '
            AddColumns()
            ' 
            InitClass()
        End Sub
#End Region

#Region "Constructor for Child-Tables"
        ''' <summary>
        ''' Builds the table under a P5ADRS parent, and the order matters. CreateChildTables must
        ''' run before CreateRelation, because Me("VARFLDIDBER", "REFPKEY") finds the child's column
        ''' by table name. InitClass runs last, once columns, child and relation are in place.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
            MyBase.New("BV_VARFLDIDBER", parentTable)
            ' 
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY under the name
            ' BV_VARFLDIDBER_VARFLDIDBER; VARFLDIDBER_Row uses the same pairing when it searches
            ' the child index by PKEY.
            Me.CreateRelation("BV_VARFLDIDBER_VARFLDIDBER", Columns("PKEY"), Me("VARFLDIDBER", "REFPKEY"), True)
            InitClass()
        End Sub
#End Region

#Region "Clone"
        ''' <summary>
        ''' Returns a table with the same three columns, built through the parentless constructor.
        ''' Only Expressions and ExtendedProperties are copied, so this code does not carry over
        ''' rows, the parent link or the child table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New BV_VARFLDIDBERTable()
            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
#End Region


#Region "AddColumns"
        ''' <summary>
        ''' Registers the three column fields; both constructors call it before InitClass, and a new
        ''' column field is not part of the table until it is added here.
        ''' </summary>
        Protected Sub AddColumns()

            Columns.Add(IDXColumn)
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)

        End Sub
#End Region


#Region "CreateChildTables"
        ''' <summary>
        ''' Overridable hook that constructs the VARFLDIDBER child with this table as its parent.
        ''' The instance is not kept in a field; later code reaches the child by name, as in
        ''' GetSafeChildTableProperties("VARFLDIDBER").
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            Dim varfldidberTable As New VARFLDIDBERTable(Me)

        End Sub
#End Region

#Region "CreateView"
        ''' <summary>
        ''' Chooses the view constructor from the run-time type of parentRow, tested in a fixed
        ''' order where the first match wins. With no parent row the view spans the whole table, and
        ''' a type matching none of the four falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            CreateView = Nothing
            If parentRow Is Nothing Then
                Return New BV_VARFLDIDBERView(Me)
            End If

            If TypeOf parentRow Is P5ADRSView.P5ADRSRowView Then
                Return New BV_VARFLDIDBERView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
            End If

            If TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow Then
                Return New BV_VARFLDIDBERView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
            End If

            If TypeOf parentRow Is BV_VARFLDIDBERRowView Then
                Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERRowView), parentRelation)
            End If

            If TypeOf parentRow Is BV_VARFLDIDBERTable.BV_VARFLDIDBERRow Then
                Return New BV_VARFLDIDBERView(CType(parentRow, BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)


        End Function

#End Region

#Region "InitNewRow"

        ''' <summary>
        ''' Seeds the primary key with the row's RowIdentifier, so a row from NewRow has a PKEY
        ''' before any caller sets one.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region

#Region "NewRow"

        ''' <summary>
        ''' Creates the typed row and passes it through InitRow; a BV_VARFLDIDBERRow constructed
        ''' directly skips this key seeding.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_VARFLDIDBERRow(Me))
        End Function

#End Region

#Region "RowType"

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VARFLDIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as a data table, whereas the VARFLDIDBER child reports itself as a
        ''' join table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DataTable
            End Get
        End Property

#End Region


#Region "BV_VARFLDIDBERRow"

        ''' <summary>
        ''' Represents strongly named DataRow class.
        ''' </summary>
        Public Class BV_VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BV_VARFLDIDBERTable)
                MyBase.New(table)
            End Sub
#Region "Columns"

            ''' <summary>
            ''' Each typed property casts _container to the owning table to reach its column field,
            ''' so the row must belong to a BV_VARFLDIDBERTable or the cast fails.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, BV_VARFLDIDBERTable).IDXColumn, [Value])
                End Set
            End Property

            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, BV_VARFLDIDBERTable).PKEYColumn, [Value])
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, BV_VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, BV_VARFLDIDBERTable).REFPKEYColumn, [Value])
                End Set
            End Property

#End Region

#Region "1:1 Children BV_VARFLDIDBERTable"

            ''' <summary>
            ''' Gets the Row for the 1:1 related Rows in the referenced ModelTable
            ''' </summary>
            Public ReadOnly Property VARFLDIDBER_Row() As VARFLDIDBERTable.VARFLDIDBERRow
                Get
                    ' Resolves the child table by name on every read; the row caches neither the
                    ' table nor the child row.
                    Dim childTable As VARFLDIDBERTable = CType(GetSafeChildTableProperties("VARFLDIDBER"), VARFLDIDBERTable)
                    'exist any child before ... 
                    Dim rows As ObroFen.Data.Collections.ModelRowCollection
                    ' Asks the child's index on REFPKEY for the rows whose REFPKEY equals this
                    ' row's PKEY.
                    rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY)


                    Dim nc As VARFLDIDBERTable.VARFLDIDBERRow
                    ' If several child rows share this PKEY, only the first from the index is
                    ' returned. If none do, one is created, so merely reading this property can
                    ' add a row to the child table.
                    If rows.Count <> 0 Then
                        nc = CType(rows(0), VARFLDIDBERTable.VARFLDIDBERRow)
                    Else
                        'recreate the relation
                        nc = CType(childTable.NewRow, VARFLDIDBERTable.VARFLDIDBERRow)
                        ' Replaces the RowIdentifier key set by the child's InitRow with a new
                        ' GUID in "N" format (32 hex digits, no hyphens), then points REFPKEY at
                        ' this row. On the next read the index lookup returns this row with
                        ' rows.Count = 1, and no second row is created.
                        nc.PKEY = System.Guid.NewGuid().ToString("N")
                        nc.REFPKEY = Me.PKEY
                        ' Both keys are assigned before AddRow, so the row enters the child table
                        ' already linked to this PKEY.
                        childTable.AddRow(nc)

                    End If
                    Return nc
                End Get
            End Property
            ''' <summary>
            ''' Stores the raw value in the child's VALUEDB. The getter goes through
            ''' VARFLDIDBER_Row, so even reading VARFLD creates the child row when it is missing.
            ''' </summary>
            Public Property VARFLD() As String
                Get
                    Return Me.VARFLDIDBER_Row.VALUEDB
                End Get
                Set
                    Dim newRow = Me.VARFLDIDBER_Row
                    ' Writes only when Compare.String returns False, and then gives VALUE the same
                    ' text as VALUEDB. Example: with VALUEDB "A" and VALUE "Alpha", assigning "B"
                    ' leaves both at "B". If Compare.String treats the strings as equal, assigning
                    ' "A" writes nothing and VALUE stays "Alpha".
                    If ObroFen.Common.CommonFunctions.Compare.String(newRow.VALUEDB, value) = False Then
                        newRow.VALUEDB = value
                        newRow.VALUE = value
                    End If
                    newRow = Nothing
                End Set
            End Property

            ''' <summary>
            ''' Read-only access to the child's VALUE, which the VARFLD setter overwrites with the
            ''' raw value whenever that value changes. Like VARFLD, reading it creates the child row
            ''' on first access.
            ''' </summary>
            Public ReadOnly Property VARFLD_DESC() As String
                Get
                    Return Me.VARFLDIDBER_Row.VALUE
                End Get
            End Property
#End Region

        End Class

#End Region


    End Class

#End Region


#Region "VARFLDIDBERTable"

    ''' <summary>
    ''' Child table with one detail row per parent row, linked by REFPKEY to the parent's PKEY. It
    ''' holds ID and VALUE columns, each in plain, FIC, QMODE, INFOCONDPARAM and DB variants. The
    ''' view exposes those ten columns but not the keys or IDX.
    ''' </summary>
    Public Class VARFLDIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


#Region "Columns"

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

#End Region

#Region "Special Constructor"
        ''' <summary>
        ''' Parentless constructor, called here only by Clone; it adds the columns but passes no
        ''' parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("VARFLDIDBER")
            '
            AddColumns()
            ' 
            InitClass()
        End Sub
#End Region

#Region "Constructor for Child-Tables"
        ''' <summary>
        ''' Called from BV_VARFLDIDBERTable.CreateChildTables. The name passed to the base,
        ''' VARFLDIDBER, is the name the parent's relation, the parent row and the view use to look
        ''' this table up.
        ''' </summary>
        Public Sub New(ByVal parentTable As BV_VARFLDIDBERTable)
            MyBase.New("VARFLDIDBER", parentTable)
            ' 
            AddColumns()
            ' Unlike the parent, this constructor creates no child tables or relations, so nothing
            ' hangs below this table.
            InitClass()
        End Sub
#End Region

#Region "Clone"
        ''' <summary>
        ''' Like the parent's Clone, copies only Expressions and ExtendedProperties into a
        ''' parentless table with the same columns.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim result As ObroFen.Data.ModelTable = New VARFLDIDBERTable()
            Expressions.CopyTo(result.Expressions)
            ExtendedProperties.CopyTo(result.ExtendedProperties)
            Return result
        End Function
#End Region


#Region "AddColumns"
        ''' <summary>
        ''' Adds all thirteen column fields in declaration order; a new column field is not part of
        ''' the table until it is added here.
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



#Region "InitNewRow"

        ''' <summary>
        ''' Seeds PKEY with the RowIdentifier; when the parent row's VARFLDIDBER_Row creates a
        ''' child, it replaces this value with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

#End Region

#Region "NewRow"

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New VARFLDIDBERRow(Me))
        End Function

#End Region

#Region "RowType"

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VARFLDIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.JoinTable
            End Get
        End Property

#End Region


#Region "VARFLDIDBERRow"

        ''' <summary>
        ''' Represents strongly named DataRow class.
        ''' </summary>
        Public Class VARFLDIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As VARFLDIDBERTable)
                MyBase.New(table)
            End Sub
#Region "Columns"

            ''' <summary>
            ''' As in the parent's row, each property casts _container to VARFLDIDBERTable, so the
            ''' row must belong to that table type.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).PKEYColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).PKEYColumn, [Value])
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).REFPKEYColumn, [Value])
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDXColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).IDXColumn, [Value])
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).IDColumn, [Value])
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDFICColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).IDFICColumn, [Value])
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).IDQMODEColumn, [Value])
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).IDINFOCONDPARAMColumn, [Value])
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).IDDBColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).IDDBColumn, [Value])
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).VALUEColumn, [Value])
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).VALUEFICColumn, [Value])
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).VALUEQMODEColumn, [Value])
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).VALUEINFOCONDPARAMColumn, [Value])
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB holds what the parent row exposes as VARFLD, and VALUE holds what it exposes
            ''' as VARFLD_DESC.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, VARFLDIDBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, VARFLDIDBERTable).VALUEDBColumn, [Value])
                End Set
            End Property

#End Region


        End Class

#End Region

    End Class

#End Region

#Region "RowView"
#Region "BV_VARFLDIDBERRowView"

    Partial Public Class BV_VARFLDIDBERRowView
        Inherits ObroFen.Data.ModelRowView

#Region "Properties"

        ''' <summary>
        ''' Each property reads and writes through the view column of the same name, reached by
        ''' casting _container. The row view must therefore belong to a BV_VARFLDIDBERView whose
        ''' CreateColumns has run.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER_ID")>
        Public Property VARFLDIDBER_ID() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_IDFIC")>
        Public Property VARFLDIDBER_IDFIC() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDFICColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_IDQMODE")>
        Public Property VARFLDIDBER_IDQMODE() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDQMODEColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_IDINFOCONDPARAM")>
        Public Property VARFLDIDBER_IDINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDINFOCONDPARAMColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_IDDB")>
        Public Property VARFLDIDBER_IDDB() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_IDDBColumn, [Value])
            End Set
        End Property

        ''' <summary>
        ''' The display name VARFLDIDBER_DESC differs from the property name; it follows the
        ''' VARFLD_DESC naming the table row uses for the same VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER_DESC")>
        Public Property VARFLDIDBER_VALUE() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEFIC")>
        Public Property VARFLDIDBER_VALUEFIC() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEFICColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEQMODE")>
        Public Property VARFLDIDBER_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEQMODEColumn, [Value])
            End Set
        End Property

        <System.ComponentModel.DisplayName("VARFLDIDBER_VALUEINFOCONDPARAM")>
        Public Property VARFLDIDBER_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEINFOCONDPARAMColumn, [Value])
            End Set
        End Property

        ''' <summary>
        ''' Shown as VARFLDIDBER, parallel to the table row's VARFLD, which reads the same child
        ''' VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("VARFLDIDBER")>
        Public Property VARFLDIDBER_VALUEDB() As String
            Get
                Return [Get](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn)
            End Get
            Set
                [Set](CType(_container, BV_VARFLDIDBERView).VARFLDIDBER_VALUEDBColumn, [Value])
            End Set
        End Property

#End Region

    End Class
#End Region

#End Region


End Class
End Namespace
