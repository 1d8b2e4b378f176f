' Defines a parent table, its child table BENLANDSL and a flat view that exposes the child's value
' columns under BENLANDSL_ prefixed names, all nested in one view class. The parent table's public
' constructor builds the child table first and then relates the parent PKEY to the child REFPKEY.
' The view's CreateColumns later finds that child table by name to wrap its columns. New rows in
' both tables take their primary key from their RowIdentifier. The parent row's BENLANDSL
' accessors find or create the one child row they work on, so merely reading them can add a row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.AdvancedExtensions
Imports ObroFen.Data.Extensions

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEST08ST01View
    Inherits Specialized.ModelView

    ''' <summary>
    ''' Filled only by CreateColumns and Nothing until it has run; the read-only properties below
    ''' return these same instances, so callers see Nothing if they read them too early.
    ''' </summary>
    Protected _BENLANDSL_VALUEColumn As ModelColumn(Of String, String)
    Protected _BENLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BENLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BENLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BENLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BENLANDSL_VALUE1Column As ModelColumn(Of String, String)
    Protected _BENLANDSL_VALUE2Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view directly over a table with no parent row; every constructor passes the same
    ''' view name, so the instances differ only in what they hang under.
    ''' </summary>
    Sub New(ByVal mt As AKTEST08ST01Table)
        MyBase.New("AKTEST08_AKTEST08ST01", mt)
    End Sub

    ''' <summary>
    ''' Takes the parent as a row view together with the relation that links it; CreateView chooses
    ''' among this constructor and the three below by the runtime type of the parent row.
    ''' </summary>
    Sub New(ByVal parentRow As AKTEST08View.AKTEST08RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTEST08_AKTEST08ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row view overload, but for a plain AKTEST08 table row rather than its row view.
    ''' </summary>
    Sub New(ByVal parentRow As AKTEST08View.AKTEST08Table.AKTEST08Row, ByVal relation As ModelRelation)
        MyBase.New("AKTEST08_AKTEST08ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Allows this view to be nested under a row of its own table type, given as a row view.
    ''' </summary>
    Sub New(ByVal parentRow As AKTEST08ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("AKTEST08_AKTEST08ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Own table type as parent, given as a plain row instead of a row view.
    ''' </summary>
    Sub New(ByVal parentRow As AKTEST08ST01Table.AKTEST08ST01Row, ByVal relation As ModelRelation)
        MyBase.New("AKTEST08_AKTEST08ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Wraps seven of the child's columns, each under a new BENLANDSL_ prefixed name with the child
    ''' column as its source; the child's PKEY, REFPKEY and IDX are not exposed through the view.
    ''' The order of the Columns.Add calls is the order the columns appear in Columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Looked up by the name that BENLANDSLTable passes to its base constructor; if no table of
        ' that name is registered in _tables, the later member accesses on childTable fail.
        Dim childTable As BENLANDSLTable = _tables("BENLANDSL")
        _BENLANDSL_VALUEColumn = New ModelColumn(Of String, String)("BENLANDSL_VALUE", childTable.VALUEColumn)
        Columns.Add(_BENLANDSL_VALUEColumn)

        _BENLANDSL_VALUEFICColumn = New ModelColumn(Of String, String)("BENLANDSL_VALUEFIC", childTable.VALUEFICColumn)
        Columns.Add(_BENLANDSL_VALUEFICColumn)

        _BENLANDSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENLANDSL_VALUEQMODE", childTable.VALUEQMODEColumn)
        Columns.Add(_BENLANDSL_VALUEQMODEColumn)

        _BENLANDSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENLANDSL_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_BENLANDSL_VALUEINFOCONDPARAMColumn)

        _BENLANDSL_VALUEDBColumn = New ModelColumn(Of String, String)("BENLANDSL_VALUEDB", childTable.VALUEDBColumn)
        Columns.Add(_BENLANDSL_VALUEDBColumn)

        _BENLANDSL_VALUE1Column = New ModelColumn(Of String, String)("BENLANDSL_VALUE1", childTable.VALUE1Column)
        Columns.Add(_BENLANDSL_VALUE1Column)

        _BENLANDSL_VALUE2Column = New ModelColumn(Of String, String)("BENLANDSL_VALUE2", childTable.VALUE2Column)
        Columns.Add(_BENLANDSL_VALUE2Column)
    End Sub

    ''' <summary>
    ''' Returns the field set in CreateColumns; the other column properties below follow the same
    ''' pattern.
    ''' </summary>
    Public ReadOnly Property BENLANDSL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BENLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BENLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BENLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BENLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BENLANDSL_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property BENLANDSL_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _BENLANDSL_VALUE2Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in the typed row view; DirectCast throws InvalidCastException if the
    ''' inner row is not an AKTEST08ST01Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST08ST01RowView(Me, DirectCast(innerRow, AKTEST08ST01Table.AKTEST08ST01Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST08ST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Represents the strongly named DataTable class.
    ''' </summary>
    Public Class AKTEST08ST01Table
        Inherits Specialized.ModelTable

        ''' <summary>
        ''' VB runs field initializers right after the base constructor call and before the rest of
        ''' the constructor body, so these columns already exist when AddColumns adds them. IsPKey
        ''' marks PKEY as the key that InitRow fills.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

        ''' <summary>
        ''' Reached only through Clone; unlike the public constructor, it creates no child table and
        ''' no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("AKTEST08ST01")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The order matters: the columns must exist before the relation refers to Columns("PKEY"),
        ''' and the child table must exist before Me("BENLANDSL", "REFPKEY") can look it up.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST08View.AKTEST08Table)
            MyBase.New("AKTEST08ST01", parentTable)
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY; BENLANDSL_Row relies on the same
            ' pairing when it searches the child index by REFPKEY with its own PKEY.
            CreateRelation("AKTEST08ST01_BENLANDSL", Columns("PKEY"), Me("BENLANDSL", "REFPKEY"), True)
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Starts from the protected constructor, so the new table is built without the child
            ' table and relation that the public constructor adds.
            Return Me.InitClone(New AKTEST08ST01Table)
        End Function

        '''<summary>
        ''' Used for initialization purposes.
        ''' </summary>
        Protected Sub AddColumns()
            ' Adds the columns in a fixed order; this is the order they have in Columns.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(REFPKEYMAINColumn)
            Me.Columns.Add(IDXColumn)
        End Sub

        Protected Overridable Sub CreateChildTables()
            ' The child is given Me as its parent table. The local variable is not read again; the
            ' constructor and the row accessors reach the table afterwards by its name.
            Dim benlandslTable As New BENLANDSLTable(Me)
        End Sub

        ''' <summary>
        ''' Picks a view constructor by the runtime type of parentRow. For example, an
        ''' AKTEST08RowView passed here goes to the row view overload together with parentRelation.
        ''' Nothing gives a table-only view, and any type not listed falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return New AKTEST08ST01View(Me)
            ElseIf TypeOf parentRow Is AKTEST08View.AKTEST08RowView Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08View.AKTEST08RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08View.AKTEST08Table.AKTEST08Row Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08View.AKTEST08Table.AKTEST08Row), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08ST01RowView Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is AKTEST08ST01Table.AKTEST08ST01Row Then
                Return New AKTEST08ST01View(DirectCast(parentRow, AKTEST08ST01Table.AKTEST08ST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Every new row gets its primary key from its own RowIdentifier, so a row is keyed
            ' before any caller sets PKEY.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Rows created here always pass through InitRow, so their PKEY is filled before they
            ' are returned.
            Return InitRow(New AKTEST08ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST08ST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' The parent table reports V0100; the child table reports V0200.
                Return PatConstants.enumTableKind.V0100
            End Get
        End Property

        ''' <summary>
        ''' Typed row of the parent table; each property casts _container to this table to reach the
        ''' typed column field.
        ''' </summary>
        Public Class AKTEST08ST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As AKTEST08ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    ' The cast succeeds only when the row's container is an AKTEST08ST01Table;
                    ' otherwise it throws InvalidCastException.
                    Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST08ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST08ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST08ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is stored and read as an Integer, unlike the other parent columns, which are
            ''' strings.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, AKTEST08ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, AKTEST08ST01Table).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child row whose REFPKEY equals this row's PKEY, creating and adding one
            ''' when none exists. A read therefore can change the child table, and every accessor
            ''' below goes through this one.
            ''' </summary>
            Public ReadOnly Property [BENLANDSL_Row] As BENLANDSLTable.BENLANDSLRow
                Get
                    Dim parentrowtable As BENLANDSLTable = Me.GetSafeChildTableProperties("BENLANDSL")
                    ' Searches the child table's index on REFPKEY rather than scanning the rows,
                    ' using this row's PKEY as the key.
                    Dim rows = parentrowtable.IndexContainer.GetIndex(parentrowtable.REFPKEYColumn).Rows(Me.PKEY)
                    ' Count is an Integer used as a condition, so any non-zero count counts as
                    ' found; when several rows match, only the first is used.
                    If rows.Count Then
                        Return DirectCast(rows(0), BENLANDSLTable.BENLANDSLRow)
                    End If
                    ' NewRow has already given this row a PKEY from its RowIdentifier through
                    ' InitRow; the next line replaces it.
                    Dim D_BENLANDSL_Row As BENLANDSLTable.BENLANDSLRow = parentrowtable.NewRow
                    ' The "N" format writes the Guid as 32 hexadecimal digits with no hyphens or
                    ' braces.
                    D_BENLANDSL_Row.PKEY = System.Guid.NewGuid.ToString("N")
                    ' Setting REFPKEY to this row's PKEY is what makes the index search above
                    ' match this row on later calls.
                    D_BENLANDSL_Row.REFPKEY = Me.PKEY
                    ' Adds the row to the child table so that it becomes part of the child data
                    ' rather than a detached row.
                    parentrowtable.AddRow(D_BENLANDSL_Row)
                    Return D_BENLANDSL_Row
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB on the linked child row; the getter also creates that row
            ''' when it is missing.
            ''' </summary>
            Public Property [BENLANDSL]() As String
                Get
                    Return BENLANDSL_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    Dim D_BENLANDSL_Row As BENLANDSLTable.BENLANDSLRow = Me.[BENLANDSL_Row]
                    ' Writes only when the comparison reports a difference, so setting the current
                    ' value again leaves VALUE1 and VALUE2 as they were.
                    If (Not (ObroFen.Common.CommonFunctions.Compare.[String](D_BENLANDSL_Row.VALUEDB, value))) Then
                        D_BENLANDSL_Row.VALUEDB = value
                        ' VALUE is set to the same value, and VALUE1 and VALUE2 are reset to
                        ' Nothing. For example, if VALUEDB is "A" and "B" is assigned, then
                        ' VALUEDB and VALUE both become "B" and VALUE1 and VALUE2 are cleared.
                        D_BENLANDSL_Row.VALUE = value
                        D_BENLANDSL_Row.VALUE1 = Nothing
                        D_BENLANDSL_Row.VALUE2 = Nothing
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the linked child row; the BENLANDSL setter keeps VALUE equal to
            ''' VALUEDB, but VALUE can also be changed on its own through the child row.
            ''' </summary>
            Public ReadOnly Property [BENLANDSL_DESC]() As String
                Get
                    Return BENLANDSL_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    '''<summary>
    ''' Represents the strongly named DataTable class.
    ''' </summary>
    Public Class BENLANDSLTable
        Inherits Specialized.ModelTable

        ''' <summary>
        ''' The child's key column is set up the same way as the parent's; REFPKEY holds the PKEY of
        ''' the parent row it belongs to.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1")
        Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2")

        ''' <summary>
        ''' Used only by Clone; it sets up the columns but takes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BENLANDSL")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers under the name "BENLANDSL"; the parent's relation and the view's CreateColumns
        ''' both look the table up by that name.
        ''' </summary>
        Public Sub New(ByVal parentTable As AKTEST08ST01Table)
            MyBase.New("BENLANDSL", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Starts from the parameterless constructor, so the clone is created without the
            ' parent table reference.
            Return Me.InitClone(New BENLANDSLTable)
        End Function

        '''<summary>
        ''' Used for initialization purposes.
        ''' </summary>
        Protected Sub AddColumns()
            ' Adds the columns in a fixed order; this is the order they have in Columns.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
            ' Stores a ColFunction tag in the column's extended properties; VALUE1 and VALUE2 are
            ' the only columns here that get one, each with its own tag.
            VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
            Me.Columns.Add(VALUE2Column)
            VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' As in the parent table, every new child row is keyed by its RowIdentifier until a
            ' caller replaces PKEY.
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BENLANDSLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BENLANDSLRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' The child table reports V0200, where the parent reports V0100.
                Return PatConstants.enumTableKind.V0200
            End Get
        End Property

        ''' <summary>
        ''' Typed child row; each property casts _container to BENLANDSLTable to reach the typed
        ''' column field.
        ''' </summary>
        Public Class BENLANDSLRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BENLANDSLTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, BENLANDSLTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, BENLANDSLTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is written together with VALUEDB by the parent row's BENLANDSL setter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the field that the parent row's BENLANDSL property reads and compares
            ''' against.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The parent row's BENLANDSL setter resets VALUE1 to Nothing whenever VALUEDB changes.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE2 is reset to Nothing together with VALUE1 when VALUEDB changes through the
            ''' parent row.
            ''' </summary>
            Public Property VALUE2() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, BENLANDSLTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, BENLANDSLTable).VALUE2Column, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class AKTEST08ST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' This display name matches the parent row's BENLANDSL_DESC property, which also returns
        ''' the child's VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("BENLANDSL_DESC")>
        Public Property [BENLANDSL_VALUE]() As String
            Get
                ' Reaches the view column through the container cast to AKTEST08ST01View; that
                ' column is Nothing until CreateColumns has run.
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEColumn)
            End Get
            Set(ByVal value As String)
                ' This setter does not go through the parent row's BENLANDSL property and does not
                ' itself clear VALUE1 or VALUE2.
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BENLANDSL_VALUEFIC")>
        Public Property [BENLANDSL_VALUEFIC]() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BENLANDSL_VALUEQMODE")>
        Public Property [BENLANDSL_VALUEQMODE]() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BENLANDSL_VALUEINFOCONDPARAM")>
        Public Property [BENLANDSL_VALUEINFOCONDPARAM]() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This display name matches the parent row's BENLANDSL property, which also reads the
        ''' child's VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("BENLANDSL")>
        Public Property [BENLANDSL_VALUEDB]() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                ' This setter writes VALUEDB directly through the view column; it does not copy
                ' the value into VALUE or clear VALUE1 and VALUE2 the way the row's BENLANDSL
                ' setter does.
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUEDBColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("BENLANDSL_VALUE1")>
        Public Property [BENLANDSL_VALUE1]() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUE1Column, value)
            End Set
        End Property

        ''' <summary>
        ''' Like VALUE1, this column carries a ColFunction tag on the child table.
        ''' </summary>
        <System.ComponentModel.DisplayName("BENLANDSL_VALUE2")>
        Public Property [BENLANDSL_VALUE2]() As String
            Get
                Return Me.Get(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUE2Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(CType(Me._container, AKTEST08ST01View).BENLANDSL_VALUE2Column, value)
            End Set
        End Property

    End Class

End Class
End Namespace
