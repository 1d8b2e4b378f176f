' Builds a view over a base table (BIBLST09ST01) that is joined one-to-one with a child table
' (FAMPUBLAND), and exposes typed row and row-view accessors for both. The base table's parent
' constructor adds its columns, creates the FAMPUBLAND child table, and then relates its PKEY to
' the child's REFPKEY. CreateColumns looks up both tables in _tables by name. It wraps three base
' columns and five joined columns as prefixed view columns, which the row view then reads and
' writes. A base row reaches its joined row through FAMPUBLAND_Row, which finds the child by
' REFPKEY or creates and adds one on first access. CreateView picks a view constructor from the
' runtime type of the parent row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports System.ComponentModel

Namespace BaseTypes.PI.BIBL


''' <summary>ModelView.</summary>
Public Class BIBLST09ST01View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' These fields stay Nothing until CreateColumns assigns them, so the column properties and the
    ''' row view accessors return or use Nothing if read before then.
    ''' </summary>
    Protected _BIBLST09ST01_FAMPUBNUMBERColumn As ModelColumn(Of String, String)
    Protected _BIBLST09ST01_FAMPUBDATEColumn As ModelColumn(Of Date, Date)
    Protected _BIBLST09ST01_FAMPUBKINDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The five FAMPUBLAND_ fields wrap columns of the joined child table, not of the base table.
    ''' </summary>
    Protected _FAMPUBLAND_VALUEColumn As ModelColumn(Of String, String)
    Protected _FAMPUBLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FAMPUBLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FAMPUBLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FAMPUBLAND_VALUEDBColumn As ModelColumn(Of String, String)

#Region "BaseConstructors"

   ''' <summary>ViewConstructor for a Table</summary>
    Public Sub New(ByVal mt As BIBLST09ST01Table)

        ' All constructors pass the same view name and differ only in what the view is bound to:
        ' the table itself, or a parent row together with the relation to follow.
        MyBase.New("BIBLST09_BIBLST09ST01", mt)
    End Sub

    ''' <summary>ViewConstructor for a ParentRelation.</summary>
    Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09RowView, ByVal relation As ModelRelation)

        ' The parent here is a row view of BIBLST09; the next constructor takes the underlying
        ' BIBLST09 row instead.
        MyBase.New("BIBLST09_BIBLST09ST01", parentRow, relation)
    End Sub

    ''' <summary>ViewConstructor for a ParentRelation.</summary>
    Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09Table.BIBLST09Row, ByVal relation As ModelRelation)

        MyBase.New("BIBLST09_BIBLST09ST01", parentRow, relation)
    End Sub

    ''' <summary>ViewConstructor for a RowView.</summary>
    Public Sub New(ByVal parentRow As BIBLST09ST01View.BIBLST09ST01RowView, ByVal relation As ModelRelation)

        ' The parent may also be a row of this same view, either as a row view or as a table row;
        ' CreateView routes both cases here.
        MyBase.New("BIBLST09_BIBLST09ST01", parentRow, relation)
    End Sub

    ''' <summary>ViewConstructor for a RowView.</summary>
    Public Sub New(ByVal parentRow As BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row, ByVal relation As ModelRelation)

        MyBase.New("BIBLST09_BIBLST09ST01", parentRow, relation)
    End Sub

#End Region
#Region "CreateColumns"

    ''' <summary>Create Columns.</summary>
    Protected Overrides Sub CreateColumns()

        'Tables to create the Columns from.
        Dim BIBLST09ST01Table As BIBLST09ST01View.BIBLST09ST01Table = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("BIBLST09ST01"), BIBLST09ST01View.BIBLST09ST01Table)
        ' The keys "BIBLST09ST01" and "FAMPUBLAND" must match the names the two table constructors
        ' pass to their base. If another table type is stored under either key, CType throws
        ' InvalidCastException.
        Dim FAMPUBLANDTable As BIBLST09ST01View.FAMPUBLANDTable = CType(CType(_tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("FAMPUBLAND"), BIBLST09ST01View.FAMPUBLANDTable)

        'Base Column initialise.
        _BIBLST09ST01_FAMPUBNUMBERColumn = New ModelColumn(Of String, String)(
            "BIBLST09ST01_FAMPUBNUMBER", BIBLST09ST01Table.FAMPUBNUMBERColumn, Nothing, Nothing, {})
        ' Each view column takes the table name as a prefix, so FAMPUBNUMBER of BIBLST09ST01
        ' becomes BIBLST09ST01_FAMPUBNUMBER. Columns from the two tables therefore get distinct
        ' names.
        MyBase.Columns.Add(_BIBLST09ST01_FAMPUBNUMBERColumn)
        _BIBLST09ST01_FAMPUBDATEColumn = New ModelColumn(Of Date, Date)(
            "BIBLST09ST01_FAMPUBDATE", BIBLST09ST01Table.FAMPUBDATEColumn, Nothing, Nothing, {})
        MyBase.Columns.Add(_BIBLST09ST01_FAMPUBDATEColumn)
        _BIBLST09ST01_FAMPUBKINDColumn = New ModelColumn(Of String, String)(
            "BIBLST09ST01_FAMPUBKIND", BIBLST09ST01Table.FAMPUBKINDColumn, Nothing, Nothing, {})
        MyBase.Columns.Add(_BIBLST09ST01_FAMPUBKINDColumn)

        'Joined Column initialise.
        _FAMPUBLAND_VALUEColumn = New ModelColumn(Of String, String)(
            "FAMPUBLAND_VALUE", FAMPUBLANDTable.VALUEColumn, Nothing, Nothing, {})
        ' The joined columns use the FAMPUBLAND_ prefix. In the row view, FAMPUBLAND_VALUE is
        ' displayed as FAMPUBLAND_DESC and FAMPUBLAND_VALUEDB as FAMPUBLAND, which matches the
        ' base row properties of the same names.
        MyBase.Columns.Add(_FAMPUBLAND_VALUEColumn)
        _FAMPUBLAND_VALUEFICColumn = New ModelColumn(Of String, String)(
            "FAMPUBLAND_VALUEFIC", FAMPUBLANDTable.VALUEFICColumn, Nothing, Nothing, {})
        MyBase.Columns.Add(_FAMPUBLAND_VALUEFICColumn)
        _FAMPUBLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)(
            "FAMPUBLAND_VALUEQMODE", FAMPUBLANDTable.VALUEQMODEColumn, Nothing, Nothing, {})
        MyBase.Columns.Add(_FAMPUBLAND_VALUEQMODEColumn)
        _FAMPUBLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
            "FAMPUBLAND_VALUEINFOCONDPARAM", FAMPUBLANDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, {})
        MyBase.Columns.Add(_FAMPUBLAND_VALUEINFOCONDPARAMColumn)
        _FAMPUBLAND_VALUEDBColumn = New ModelColumn(Of String, String)(
            "FAMPUBLAND_VALUEDB", FAMPUBLANDTable.VALUEDBColumn, Nothing, Nothing, {})
        ' VALUEDB is added last, after VALUE, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM, the
        ' same order in which FAMPUBLANDTable adds those columns.
        MyBase.Columns.Add(_FAMPUBLAND_VALUEDBColumn)

    End Sub

#End Region
#Region "ColumnAccess"

    ''' <summary>BIBLST09ST01_FAMPUBNUMBER.</summary>
    Public ReadOnly Property BIBLST09ST01_FAMPUBNUMBERColumn As ModelColumn(Of String, String)
        Get
            ' Each getter returns its field, so the result is Nothing until CreateColumns has run.
            Return _BIBLST09ST01_FAMPUBNUMBERColumn
        End Get
    End Property

    ''' <summary>BIBLST09ST01_FAMPUBDATE.</summary>
    Public ReadOnly Property BIBLST09ST01_FAMPUBDATEColumn As ModelColumn(Of Date, Date)
        Get
            Return _BIBLST09ST01_FAMPUBDATEColumn
        End Get
    End Property

    ''' <summary>BIBLST09ST01_FAMPUBKIND.</summary>
    Public ReadOnly Property BIBLST09ST01_FAMPUBKINDColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLST09ST01_FAMPUBKINDColumn
        End Get
    End Property

    ''' <summary>FAMPUBLAND_VALUE.</summary>
    Public ReadOnly Property FAMPUBLAND_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FAMPUBLAND_VALUEColumn
        End Get
    End Property

    ''' <summary>FAMPUBLAND_VALUEFIC.</summary>
    Public ReadOnly Property FAMPUBLAND_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FAMPUBLAND_VALUEFICColumn
        End Get
    End Property

    ''' <summary>FAMPUBLAND_VALUEQMODE.</summary>
    Public ReadOnly Property FAMPUBLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FAMPUBLAND_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>FAMPUBLAND_VALUEINFOCONDPARAM.</summary>
    Public ReadOnly Property FAMPUBLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FAMPUBLAND_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>FAMPUBLAND_VALUEDB.</summary>
    Public ReadOnly Property FAMPUBLAND_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FAMPUBLAND_VALUEDBColumn
        End Get
    End Property


#End Region
#Region "CreateRows"

    ''' <summary>New row from ModelRow.</summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

        ' The inner row must be a BIBLST09ST01Row. Any other row type makes CType throw instead of
        ' producing a row view.
        Return New BIBLST09ST01RowView(Me, CType(innerRow, BIBLST09ST01Table.BIBLST09ST01Row))
    End Function

#End Region

    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Reports the row view type, while the nested table's RowType reports the plain table
            ' row type.
            Return GetType(BIBLST09ST01RowView)
        End Get
    End Property

#Region "BIBLST09ST01Table"

    ''' <summary>Table.</summary>
    Public Class BIBLST09ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is the only column here flagged as primary key. InitRow fills it from RowIdentifier
        ''' when a row is created, and FAMPUBLAND_Row matches child rows against it.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, {})
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, {})
        ''' <summary>
        ''' REFPKEY and REFPKEYMAIN are plain string columns here. The relation built in the
        ''' parent-table constructor uses PKEY, not these, as the key toward FAMPUBLAND.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, {})
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, {})
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, {})
        Public ReadOnly FAMPUBNUMBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FAMPUBNUMBER", Nothing, {})
        ''' <summary>
        ''' FAMPUBDATE is a value-typed Date column, so it cannot hold Nothing the way the string
        ''' columns can.
        ''' </summary>
        Public ReadOnly FAMPUBDATEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("FAMPUBDATE", Date.MinValue, {})
        Public ReadOnly FAMPUBKINDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FAMPUBKIND", Nothing, {})

#Region "Constructors"

        ''' <summary>TABLEConstructor for Basetable.</summary>
        Protected Sub New()

            ' This protected constructor is what Clone uses. It adds columns but creates neither
            ' the FAMPUBLAND child table nor the relation to it.
            MyBase.New("BIBLST09ST01")

            'Add Columns.
            AddColumns()
            ' InitClass runs after AddColumns in both constructors, so the columns are already in
            ' place when it runs.
            InitClass()
        End Sub

        ''' <summary>TableConstructor for a ParentTable.</summary>
        Public Sub New(ByVal parentTable As BIBLST09View.BIBLST09Table)

            MyBase.New("BIBLST09ST01", parentTable)

            'Add Columns.
            AddColumns()
            ' The child table is created before CreateRelation, because the relation refers to the
            ' FAMPUBLAND table's REFPKEY column by table name.
            CreateChildTables()

            ' Links this table's PKEY to FAMPUBLAND.REFPKEY. FAMPUBLAND_Row relies on the same
            ' pairing when it looks up or creates the child row.
            CreateRelation("BIBLST09ST01_FAMPUBLAND", Columns.Column("PKEY"), Column("FAMPUBLAND", "REFPKEY"), True)

            InitClass()
        End Sub

#End Region
#Region "CloneTable"

        ''' <summary>Create cloned table.</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            ' The clone starts from the parameterless constructor, so its own constructor adds no
            ' child table or relation.
            Return InitClone(New BIBLST09ST01Table())
        End Function

#End Region
#Region "AddColumns"

        ''' <summary>Add Columns.</summary>
        Protected Sub AddColumns()

            ' The public column fields are registered in a fixed order. The same instances are
            ' what the row accessors and the view's CreateColumns refer to.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(FAMPUBNUMBERColumn)
            Columns.Add(FAMPUBDATEColumn)
            Columns.Add(FAMPUBKINDColumn)
        End Sub

#End Region
#Region "CreateChildTables"

        ''' <summary>Create child tables.</summary>
        Protected Overridable Sub CreateChildTables()

            ' Passing Me as the parent is what ties the new FAMPUBLAND table to this one; the
            ' local variable is not read again. The method is Overridable, so a subclass can build
            ' a different set of child tables.
            Dim childTable = New FAMPUBLANDTable(Me)
        End Sub

#End Region
#Region "CreateRow"

        ''' <summary>Create View.</summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

            ' A missing parent row gives a view bound directly to this table. Each of the four
            ' known parent row types gets the constructor taking that exact type, with the
            ' relation passed through.
            If parentRow Is Nothing Then
                Return New BIBLST09ST01View(Me)
            ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09RowView Then
                Return New BIBLST09ST01View(CType(parentRow, BIBLST09View.BIBLST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09Table.BIBLST09Row Then
                Return New BIBLST09ST01View(CType(parentRow, BIBLST09View.BIBLST09Table.BIBLST09Row), parentRelation)
            ElseIf TypeOf parentRow Is BIBLST09ST01View.BIBLST09ST01RowView Then
                Return New BIBLST09ST01View(CType(parentRow, BIBLST09ST01View.BIBLST09ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row Then
                Return New BIBLST09ST01View(CType(parentRow, BIBLST09ST01View.BIBLST09ST01Table.BIBLST09ST01Row), parentRelation)
            End If

            ' A parent row of any type not listed above is handed to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>Initialise Row: nach NewRow()) async-/sync-unabhängig.</summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow

            ' Every row made by NewRow gets its primary key from RowIdentifier before it is
            ' returned, so the key is set before the row is added anywhere.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>New Row.</summary>
        Public Overrides Function NewRow() As ModelRowBase

            ' NewRow always goes through InitRow, so callers receive a row whose PKEY is already
            ' filled.
            Return InitRow(New BIBLST09ST01Row(Me))
        End Function

#End Region

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLST09ST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Marks this as the base table; FAMPUBLANDTable reports Joined instead.
                Return PatConstants.enumTableKind.Base
            End Get
        End Property

        ''' <summary>Row.</summary>
        Public Class BIBLST09ST01Row
            Inherits ModelRow

#Region "Constructors"

            Public Sub New(ByVal table As BIBLST09ST01Table)

                MyBase.New(table)
            End Sub

#End Region
#Region "ColumnAccess"

            ''' <summary>PKEY.</summary>
            Public Property PKEY As String
                Get
                    ' Every accessor casts _container to BIBLST09ST01Table to reach that table's
                    ' column objects. A row held by a container of another type would make the
                    ' cast throw.
                    Return [Get](CType(_container, BIBLST09ST01Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).PKEYColumn, Value)
                End Set
            End Property

            ''' <summary>USERDATZUIDBER.</summary>
            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, BIBLST09ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            ''' <summary>USERDATAENIDBER.</summary>
            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, BIBLST09ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            ''' <summary>REFPKEY.</summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, BIBLST09ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>REFPKEYMAIN.</summary>
            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, BIBLST09ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            ''' <summary>IDX.</summary>
            Public Property IDX As Integer
                Get
                    ' IDX is the only Integer column of this row and is read and written like the
                    ' string columns.
                    Return [Get](CType(_container, BIBLST09ST01Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](CType(_container, BIBLST09ST01Table).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>FAMPUBNUMBER.</summary>
            Public Property FAMPUBNUMBER As String
                Get
                    Return [Get](CType(_container, BIBLST09ST01Table).FAMPUBNUMBERColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).FAMPUBNUMBERColumn, Value)
                End Set
            End Property

            ''' <summary>FAMPUBDATE.</summary>
            Public Property FAMPUBDATE As Date
                Get
                    ' Reads and writes a Date, so this property never returns Nothing.
                    Return [Get](CType(_container, BIBLST09ST01Table).FAMPUBDATEColumn)
                End Get
                Set(ByVal Value As Date)
                    [Set](CType(_container, BIBLST09ST01Table).FAMPUBDATEColumn, Value)
                End Set
            End Property

            ''' <summary>FAMPUBKIND.</summary>
            Public Property FAMPUBKIND As String
                Get
                    Return [Get](CType(_container, BIBLST09ST01Table).FAMPUBKINDColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, BIBLST09ST01Table).FAMPUBKINDColumn, Value)
                End Set
            End Property

            ''' <summary>RefFAMPUBLAND_Row.</summary>
            Public ReadOnly Property FAMPUBLAND_Row As FAMPUBLANDTable.FAMPUBLANDRow
                Get

                    ' The child table is fetched by name and searched through the index on REFPKEY
                    ' for rows whose REFPKEY equals this row's PKEY.
                    Dim childTable = CType(MyBase.GetSafeChildTableProperties("FAMPUBLAND"), FAMPUBLANDTable)
                    Dim rows = childTable.IndexContainer.GetIndex({childTable.REFPKEYColumn}).Rows({PKEY})
                    ' Only the first match is used if several child rows share the key; the others
                    ' are ignored.
                    If rows.Count <> 0 Then
                        Return CType(rows(0), FAMPUBLANDTable.FAMPUBLANDRow)
                    End If

                    ' When nothing matches, the getter creates and adds a child row. For example,
                    ' with PKEY "A1" and no child whose REFPKEY is "A1", a new row gets a fresh
                    ' key and REFPKEY "A1", and the next read finds that row. Reading FAMPUBLAND
                    ' or FAMPUBLAND_DESC can therefore add rows.
                    Dim result = CType(childTable.NewRow(), FAMPUBLANDTable.FAMPUBLANDRow)
                    ' This overwrites the PKEY that InitRow set from RowIdentifier with a new GUID
                    ' in "N" format, which is 32 hex digits without hyphens.
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    ' REFPKEY is set before AddRow so that later lookups by this row's PKEY can
                    ' match the new child.
                    result.REFPKEY = PKEY
                    childTable.AddRow(result)

                    Return result
                End Get
            End Property

            ''' <summary>FAMPUBLAND.</summary>
            Public Property FAMPUBLAND As String
                Get
                    ' Reading goes through FAMPUBLAND_Row, so it creates the child row if none
                    ' exists yet.
                    Return FAMPUBLAND_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With FAMPUBLAND_Row
                        ' Nothing is written when Compare.String reports the values as equal. For
                        ' example, setting "X" while VALUEDB is already "X" leaves VALUE with
                        ' whatever it held before.
                        If Compare.String(.VALUEDB, value) = False Then

                            .VALUEDB = value
                            ' VALUE is set to the same text as VALUEDB, so FAMPUBLAND_DESC returns
                            ' the new value after any set that changed it.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>FAMPUBLAND_DESC.</summary>
            Public ReadOnly Property FAMPUBLAND_DESC As String
                Get
                    ' Returns VALUE rather than VALUEDB. The two can differ when VALUE was written
                    ' directly on the child row.
                    Return FAMPUBLAND_Row.VALUE
                End Get
            End Property

#End Region

        End Class

    End Class

    ''' <summary>Table.</summary>
    Public Class FAMPUBLANDTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning BIBLST09ST01 row; that is the column the parent's
        ''' relation and FAMPUBLAND_Row match on.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, {})
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, {})
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, {})
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, {})
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, {})
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, {})

#Region "Constructors"

        ''' <summary>TABLEConstructor for Basetable.</summary>
        Protected Sub New()

            ' This protected constructor is used by Clone and attaches no parent table.
            MyBase.New("FAMPUBLAND")

            'Add Columns.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>TableConstructor for a ParentTable.</summary>
        Public Sub New(ByVal parentTable As BIBLST09ST01Table)

            ' The parent table is handed to the base constructor. This table creates no child
            ' tables or relations of its own.
            MyBase.New("FAMPUBLAND", parentTable)

            'Add Columns.
            AddColumns()

            InitClass()
        End Sub

#End Region
#Region "CloneTable"

        ''' <summary>Create cloned table.</summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            ' The clone comes from the parameterless constructor, so its constructor gives it no
            ' parent table.
            Return InitClone(New FAMPUBLANDTable())
        End Function

#End Region
#Region "AddColumns"

        ''' <summary>Add Columns.</summary>
        Protected Sub AddColumns()

            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

#End Region
#Region "CreateRow"

        ''' <summary>Initialise Row: nach NewRow()) async-/sync-unabhängig.</summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow

            ' As in the base table, the primary key starts as RowIdentifier. FAMPUBLAND_Row
            ' replaces it with a GUID for the rows it creates.
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        ''' <summary>New Row.</summary>
        Public Overrides Function NewRow() As ModelRowBase

            Return InitRow(New FAMPUBLANDRow(Me))
        End Function

#End Region

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FAMPUBLANDRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reported as Joined, which sets it apart from the Base kind of BIBLST09ST01Table.
                Return PatConstants.enumTableKind.Joined
            End Get
        End Property

        ''' <summary>Row.</summary>
        Public Class FAMPUBLANDRow
            Inherits ModelRow

#Region "Constructors"

            Public Sub New(ByVal table As FAMPUBLANDTable)

                MyBase.New(table)
            End Sub

#End Region
#Region "ColumnAccess"

            ''' <summary>PKEY.</summary>
            Public Property PKEY As String
                Get
                    ' These accessors cast _container to FAMPUBLANDTable, so they work only for
                    ' rows held by that table type.
                    Return [Get](CType(_container, FAMPUBLANDTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).PKEYColumn, Value)
                End Set
            End Property

            ''' <summary>REFPKEY.</summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, FAMPUBLANDTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).REFPKEYColumn, Value)
                End Set
            End Property

            ''' <summary>IDX.</summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, FAMPUBLANDTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](CType(_container, FAMPUBLANDTable).IDXColumn, Value)
                End Set
            End Property

            ''' <summary>VALUE.</summary>
            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, FAMPUBLANDTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>VALUEFIC.</summary>
            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, FAMPUBLANDTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).VALUEFICColumn, Value)
                End Set
            End Property

            ''' <summary>VALUEQMODE.</summary>
            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, FAMPUBLANDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            ''' <summary>VALUEINFOCONDPARAM.</summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, FAMPUBLANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>VALUEDB.</summary>
            Public Property VALUEDB As String
                Get
                    ' VALUEDB is the value that the parent row's FAMPUBLAND property compares
                    ' against and returns.
                    Return [Get](CType(_container, FAMPUBLANDTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](CType(_container, FAMPUBLANDTable).VALUEDBColumn, Value)
                End Set
            End Property

#End Region

        End Class

    End Class

#End Region

    ''' <summary>RowView.</summary>
    Partial Public Class BIBLST09ST01RowView
        Inherits ModelRowView

#Region "ColumnAccess"

        ''' <summary>BIBLST09ST01_FAMPUBNUMBER.</summary>
        <DisplayName("FAMPUBNUMBER")>
        Public Property BIBLST09ST01_FAMPUBNUMBER As String
            Get
                ' Row view accessors reach the columns through the view's properties. Those are
                ' Nothing until the view's CreateColumns has run.
                Return [Get](CType(_container, BIBLST09ST01View).BIBLST09ST01_FAMPUBNUMBERColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BIBLST09ST01View).BIBLST09ST01_FAMPUBNUMBERColumn, value)
            End Set
        End Property

        ''' <summary>BIBLST09ST01_FAMPUBDATE.</summary>
        <DisplayName("FAMPUBDATE")>
        Public Property BIBLST09ST01_FAMPUBDATE As Date
            Get
                Return [Get](CType(_container, BIBLST09ST01View).BIBLST09ST01_FAMPUBDATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](CType(_container, BIBLST09ST01View).BIBLST09ST01_FAMPUBDATEColumn, value)
            End Set
        End Property

        ''' <summary>BIBLST09ST01_FAMPUBKIND.</summary>
        <DisplayName("FAMPUBKIND")>
        Public Property BIBLST09ST01_FAMPUBKIND As String
            Get
                Return [Get](CType(_container, BIBLST09ST01View).BIBLST09ST01_FAMPUBKINDColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BIBLST09ST01View).BIBLST09ST01_FAMPUBKINDColumn, value)
            End Set
        End Property

        ''' <summary>FAMPUBLAND_VALUE.</summary>
        <DisplayName("FAMPUBLAND_DESC")>
        Public Property FAMPUBLAND_VALUE As String
            Get
                ' The display name FAMPUBLAND_DESC matches the base row property that also reads
                ' VALUE.
                Return [Get](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>FAMPUBLAND_VALUEFIC.</summary>
        <DisplayName("FAMPUBLAND_VALUEFIC")>
        Public Property FAMPUBLAND_VALUEFIC As String
            Get
                Return [Get](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>FAMPUBLAND_VALUEQMODE.</summary>
        <DisplayName("FAMPUBLAND_VALUEQMODE")>
        Public Property FAMPUBLAND_VALUEQMODE As String
            Get
                Return [Get](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>FAMPUBLAND_VALUEINFOCONDPARAM.</summary>
        <DisplayName("FAMPUBLAND_VALUEINFOCONDPARAM")>
        Public Property FAMPUBLAND_VALUEINFOCONDPARAM As String
            Get
                Return [Get](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>FAMPUBLAND_VALUEDB.</summary>
        <DisplayName("FAMPUBLAND")>
        Public Property FAMPUBLAND_VALUEDB As String
            Get
                ' Displayed as FAMPUBLAND, like the base row property that reads VALUEDB.
                Return [Get](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' Setting through the view writes only the VALUEDB column. The base row's
                ' FAMPUBLAND setter writes VALUEDB and VALUE together.
                [Set](CType(_container, BIBLST09ST01View).FAMPUBLAND_VALUEDBColumn, value)
            End Set
        End Property

#End Region

    End Class

End Class

End Namespace
