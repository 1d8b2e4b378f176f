' Builds a model view that joins the ADRSST04 data table with its TXTID lookup table, where each
' TXTID row's REFPKEY holds an ADRSST04 PKEY. The public ADRSST04Table constructor creates the
' columns, the TXTID child table and the relation between the two, and CreateView picks a view
' constructor from the runtime type of the parent row. CreateColumns then fetches both tables by
' name and exposes TXTVALUE together with the five TXTID value columns under TXTID_ prefixed
' names. ADRSST04Row reaches its TXTID row lazily and adds one on first read when none exists,
' while ADRSST04RowView reads and writes through the view's columns instead.
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSView.ADRSTable
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST04View.TXTIDTable

Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.PO.ADRS
Partial Public Class ADRSST04View
    Inherits ObroFen.Data.Specialized.ModelView
#Region "ADRS_ADRSST04View - Class member declarations"

    ''' <summary>
    ''' These are view-level columns, each wrapping one table column. They stay Nothing until
    ''' CreateColumns runs, and the matching properties below expose them read-only.
    ''' </summary>
    Protected _TXTVALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "ADRS_ADRSST04View - Class constructors"

    ''' <summary>
    ''' This overload shows the whole ADRSST04 table with no parent filter, and CreateView uses it
    ''' when parentRow is Nothing. Every overload passes the same view name to the base.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST04Table)
        MyBase.New("ADRS_ADRSST04", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the parent's static type. Each hands the row and the
    ''' relation to the base, so the view is limited to that parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSRowView, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSTable.ADRSRow, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST04", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Rows of ADRSST04 itself are accepted as parents here, as well as ADRS rows and row views.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST04RowView, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST04", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST04Table.ADRSST04Row, ByVal relation As ModelRelation)
        MyBase.New("ADRS_ADRSST04", parentRow, relation)
    End Sub

#End Region

#Region "ADRS_ADRSST04View - Class methods"
    ''' <summary>
    ''' ColumnMapping: ADRSST04.TXTVALUE - ADRSST04.TXTVALUE
    ''' ColumnMapping: TXTID.VALUE - TXTID.TXTID_VALUE
    ''' ColumnMapping: TXTID.VALUEFIC - TXTID.TXTID_VALUEFIC
    ''' ColumnMapping: TXTID.VALUEQMODE - TXTID.TXTID_VALUEQMODE
    ''' ColumnMapping: TXTID.VALUEINFOCONDPARAM - TXTID.TXTID_VALUEINFOCONDPARAM
    ''' ColumnMapping: TXTID.VALUEDB - TXTID.TXTID_VALUEDB
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Both tables are fetched from _tables by the names given to MyBase.New in the table
        ' constructors, then cast. If the entry under a name is of another type, CType throws
        ' InvalidCastException.
        Dim EPK04Tab = CType(_tables("ADRSST04"), ADRSST04Table)
        Dim EPK044Tab = CType(_tables("TXTID"), TXTIDTable)

        ' Only TXTVALUE is taken from ADRSST04, so its key columns stay in the table and out of
        ' the view. Each field is assigned before it is added, which means the properties below
        ' return the same object that sits in Columns.
        _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", EPK04Tab.TXTVALUEColumn)
        Columns.Add(_TXTVALUEColumn)
        ' TXTID.VALUE is exposed as TXTID_VALUE. The row view shows it under the display name
        ' TXTID_DESC, the same field that ADRSST04Row.TXTID_DESC reads.
        _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", EPK044Tab.VALUEColumn)
        Columns.Add(_TXTID_VALUEColumn)
        _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", EPK044Tab.VALUEFICColumn)
        Columns.Add(_TXTID_VALUEFICColumn)
        _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", EPK044Tab.VALUEQMODEColumn)
        Columns.Add(_TXTID_VALUEQMODEColumn)
        _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", EPK044Tab.VALUEINFOCONDPARAMColumn)
        Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
        ' TXTID.VALUEDB becomes TXTID_VALUEDB and is displayed as TXTID in the row view, matching
        ' ADRSST04Row.TXTID, which reads and writes VALUEDB.
        _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", EPK044Tab.VALUEDBColumn)
        Columns.Add(_TXTID_VALUEDBColumn)
    End Sub
    ''' <summary>
    ''' This returns Nothing if read before CreateColumns has run, and the same holds for the other
    ''' five column properties.
    ''' </summary>
    Public ReadOnly Property TXTVALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTVALUEColumn
        End Get
    End Property
    Public ReadOnly Property TXTID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property TXTID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property TXTID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property TXTID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _TXTID_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Return new ADRSST04RowView
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Wraps a table row in a row view bound to this view. The cast throws InvalidCastException
        ' if the inner row is not an ADRSST04Row.
        Return New ADRSST04RowView(Me, CType(innerRow, ADRSST04Table.ADRSST04Row))
    End Function

#End Region

#Region "ADRS_ADRSST04View - Class properties"

    ''' <summary>
    ''' Must name the class that NewRow creates, so the two change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(ADRSST04RowView)
        End Get
    End Property

#End Region

#Region "ADRS_ADRSST04View - ADRSST04Table class definition"

    ''' <summary>
    ''' This is the primary data table. Its public constructor also builds the TXTID child table and
    ''' the PKEY-to-REFPKEY relation, while the protected constructor makes a bare table for Clone.
    ''' </summary>
    Public Class ADRSST04Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "ADRS_ADRSST04View - ADRSST04Table class member declarations"

        ''' <summary>
        ''' The column fields are ReadOnly, so only constructors can assign them. Both constructors
        ''' create them in the order that AddColumns registers them.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column here; all the others hold strings.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly TXTVALUEColumn As ModelColumn(Of String)

#End Region

#Region "ADRS_ADRSST04View - ADRSST04Table class constructors"
        ''' <summary>
        ''' Clone calls this overload. It sets up the columns but adds no parent, no child table and
        ''' no relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ADRSST04")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' PKEY is marked as the key column before AddColumns registers it.
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")

            ' AddColumns must run after the assignments above because it adds these fields.
            ' InitClass runs last, once all the columns are in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' ADRS_ADRSST04View - ADRSST04Table constructor - Primary table of ADRSST04View
        ''' </summary>
        ''' <param name="parentTable">The Parent Table of ADRSST04Table</param>
        Public Sub New(ByVal parentTable As ADRSTable)
            ' Attaches this table under ADRSTable as its parent.
            MyBase.New("ADRSST04", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")

            AddColumns()
            ' The child table must exist before CreateRelation, which finds TXTID's REFPKEY column
            ' by table name. The ADRSST04_TXTID relation then pairs each ADRSST04 PKEY with the
            ' TXTID rows whose REFPKEY holds the same value.
            CreateChildTables()
            CreateRelation("ADRSST04_TXTID", Columns.Column("PKEY"), Column("TXTID", "REFPKEY"), True)
            InitClass()
        End Sub
#End Region

#Region "ADRS_ADRSST04View - ADRSST04Table class methods"
        ''' <summary>
        ''' Clone - Method implementation
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts from the parameterless constructor, so it lacks the child table and
            ' the relation that the parent-table constructor adds.
            Return MyBase.InitClone(New ADRSST04Table())
        End Function

        ''' <summary>
        ''' AddColumn - add columns to ADRSST04Table
        ''' </summary>
        Protected Sub AddColumns()
            ' The order of registration here is the column order in Columns.
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(TXTVALUEColumn)
        End Sub

        ''' <summary>
        ''' CreateChildTables - add ChildTables to ADRSST04Table
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim childTable As TXTIDTable

            ' The new table receives Me as its parent. The local is not read again; TXTID_Row
            ' later reaches the child by the name TXTID.
            childTable = New TXTIDTable(Me)
        End Sub

        ''' <summary>
        ''' Create a new ADRSST04View
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Picks a view constructor from the runtime type of parentRow. Nothing gives an
            ' unfiltered view, the four known row types get the matching parent overload, and any
            ' other type falls back to the base implementation. For example, an ADRSTable.ADRSRow
            ' parent reaches the third branch and yields a view limited by parentRelation to that
            ' row.
            If parentRow Is Nothing Then
                Return New ADRSST04View(Me)
            ElseIf TypeOf parentRow Is ADRSRowView Then
                Return New ADRSST04View(CType(parentRow, ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSTable.ADRSRow Then
                Return New ADRSST04View(CType(parentRow, ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST04RowView Then
                Return New ADRSST04View(CType(parentRow, ADRSST04RowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSST04Table.ADRSST04Row Then
                Return New ADRSST04View(CType(parentRow, ADRSST04Table.ADRSST04Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' FormNewRow - form a new ADRSST04Row
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Sets the primary key to the row's RowIdentifier, so a row formed here has a key
            ' before any caller assigns PKEY.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' NewRow - class override to create a ADRSST04Row
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' Passes a fresh ADRSST04Row to the base class's InitRow. MyBase calls the base
            ' version directly rather than the override above.
            Return MyBase.InitRow(New ADRSST04Row(Me))
        End Function

#End Region
#Region "ADRS_ADRSST04View - ADRSST04Table class properties"

        ''' <summary>
        ''' RowType - class propery pointing to class type of ADRSST04Row
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST04Row)
            End Get
        End Property

        ''' <summary>
        ''' TableKind - TableKind of ADRSST04Table
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' ADRSST04 is classed as a data table, while TXTIDTable reports LOOKUP_TABLE.
                Return PatConstants.enumTableKind.DATA_TABLE
            End Get
        End Property
#End Region

#Region "ADRS_ADRSST04View - ADRSST04Row class definition"
        ''' <summary>
        ''' This is the typed row. Every property reads or writes through the columns of its
        ''' container cast to ADRSST04Table, so each accessor throws InvalidCastException if the row
        ''' belongs to another table type.
        ''' </summary>
        Public Class ADRSST04Row
            Inherits ObroFen.Data.ModelRow

#Region "ADRS_ADRSST04View - ADRSST04Row properties"
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, ADRSST04Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST04Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](CType(_container, ADRSST04Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST04Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](CType(_container, ADRSST04Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST04Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, ADRSST04Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST04Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](CType(_container, ADRSST04Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST04Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, ADRSST04Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, ADRSST04Table).IDXColumn, value)
                End Set
            End Property
            Public Property TXTVALUE() As String
                Get
                    Return [Get](CType(_container, ADRSST04Table).TXTVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, ADRSST04Table).TXTVALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Returns the TXTID row whose REFPKEY equals this row's PKEY, found through the index
            ''' on REFPKEYColumn. Reading it can change data, because with no match it adds a new
            ''' child row. With several matches, only the first one is returned.
            ''' </summary>
            Public ReadOnly Property TXTID_Row() As TXTIDTable.TXTIDRow
                Get
                    Dim result As TXTIDTable.TXTIDRow
                    Dim Tab = CType(GetSafeChildTableProperties("TXTID"), TXTIDTable)
                    Dim rows = Tab.IndexContainer.GetIndex(Tab.REFPKEYColumn).Rows(PKEY)

                    ' Count is converted to Boolean, so any nonzero count takes the first branch,
                    ' and zero creates a new row.
                    If (rows.Count) Then
                        result = CType(rows(0), TXTIDTable.TXTIDRow)
                    Else
                        ' create a new Child-row
                        result = Tab.NewRow
                        ' A new GUID in N format (32 hex digits, no hyphens) gives the child its
                        ' own key, and REFPKEY then ties it to this row. For example, an ADRSST04
                        ' row with PKEY K and no TXTID row gets a new TXTID row with REFPKEY K.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY
                        ' AddRow places the new row in the child table whose REFPKEY index is
                        ' searched on later reads.
                        Tab.AddRow(result)
                    End If

                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Maps to TXTID.VALUEDB. Reading it also goes through TXTID_Row, so even the getter
            ''' may add a child row.
            ''' </summary>
            Public Property TXTID() As String
                Get
                    Return TXTID_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With TXTID_Row
                        ' Writes only when Compare.String reports that the stored VALUEDB differs
                        ' from the new value, and then both VALUEDB and VALUE receive it. Example:
                        ' with VALUEDB set to "A", setting "B" stores "B" in both fields, while
                        ' setting "A" again leaves VALUE untouched.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Read-only. It returns VALUE, which the TXTID setter overwrites whenever VALUEDB
            ''' changes.
            ''' </summary>
            Public ReadOnly Property TXTID_DESC() As String
                Get
                    Return TXTID_Row.VALUE
                End Get
            End Property

#End Region

#Region "ADRS_ADRSST04View - ADRSST04Row class methods"
            ''' <summary>
            ''' Binds the row to its table. The properties above rely on that table being an
            ''' ADRSST04Table.
            ''' </summary>
            Public Sub New(ByVal table As ADRSST04Table)
                MyBase.New(table)
            End Sub
#End Region

        End Class

#End Region

    End Class
#End Region

#Region "ADRS_ADRSST04View - TXTIDTable class definition"
    ''' <summary>
    ''' This is the child lookup table, keyed by PKEY, with REFPKEY holding the PKEY of an ADRSST04
    ''' row. It builds no child tables of its own, and its constructors create no relation.
    ''' </summary>
    Public Class TXTIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "ADRS_ADRSST04View - TXTIDTable class member declarations"

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUEDB holds what ADRSST04Row.TXTID reads and writes, and VALUE holds the text that
        ''' TXTID_DESC returns.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "ADRS_ADRSST04View - TXTIDTable class constructors"
        ''' <summary>
        ''' Clone calls this overload. Apart from the parent link, it does the same work as the
        ''' constructor below.
        ''' </summary>
        Protected Sub New()
            MyBase.New("TXTID")
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' ADRS_ADRSST04View - TXTIDTable constructor - Child table of ADRSST04View
        ''' </summary>
        ''' <param name="parentTable">The Parent Table of TXTIDTable</param>
        Public Sub New(ByVal parentTable As ADRSST04Table)
            ' ADRSST04Table.CreateChildTables calls this with the ADRSST04 table as the parent.
            MyBase.New("TXTID", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            AddColumns()
            InitClass()
        End Sub

#End Region

#Region "ADRS_ADRSST04View - TXTIDTable class methods"
        ''' <summary>
        ''' Clone - Method implementation
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Copies start from the parameterless constructor, so they have no parent table.
            Return MyBase.InitClone(New TXTIDTable())
        End Function

        ''' <summary>
        ''' AddColumn - add columns to TXTIDTable
        ''' </summary>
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

        ''' <summary>
        ''' FormNewRow - form a new TXTIDRow
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Uses the same key rule as ADRSST04Table.InitRow: the primary key takes the row's
            ' RowIdentifier.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' NewRow - class override to create a TXTIDRow
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            ' Like ADRSST04Table.NewRow, this passes a fresh TXTIDRow to the base InitRow.
            ' TXTID_Row then sets PKEY and REFPKEY on the result itself.
            Return MyBase.InitRow(New TXTIDRow(Me))
        End Function

#End Region
#Region "ADRS_ADRSST04View - TXTIDTable class properties"

        ''' <summary>
        ''' RowType - class propery pointing to class type of TXTIDRow
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TXTIDRow)
            End Get
        End Property

        ''' <summary>
        ''' TableKind - TableKind of TXTIDTable
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' LOOKUP_TABLE sets TXTID apart from the DATA_TABLE kind of its parent.
                Return PatConstants.enumTableKind.LOOKUP_TABLE
            End Get
        End Property
#End Region

#Region "ADRS_ADRSST04View - TXTIDRow class definition"
        ''' <summary>
        ''' This is the typed row of TXTIDTable. Each property casts _container to TXTIDTable, so
        ''' every accessor throws if a different table type holds the row.
        ''' </summary>
        Public Class TXTIDRow
            Inherits ObroFen.Data.ModelRow

#Region "ADRS_ADRSST04View - TXTIDRow properties"
            Public Property PKEY() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the PKEY of the owning ADRSST04 row, and TXTID_Row searches the index on this
            ''' column.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](CType(_container, TXTIDTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](CType(_container, TXTIDTable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ADRSST04Row.TXTID writes this together with VALUE when its value changes.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](CType(_container, TXTIDTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, TXTIDTable).VALUEDBColumn, value)
                End Set
            End Property


#End Region

#Region "ADRS_ADRSST04View - TXTIDRow class methods"
            Public Sub New(ByVal table As TXTIDTable)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class
#End Region

#Region "ADRS_ADRSST04View - ADRSST04RowView class definition"
    Partial Public Class ADRSST04RowView
        Inherits ModelRowView

#Region "ADRS_ADRSST04View - ADRSST04RowView properties"


        ''' <summary>
        ''' Row-view properties go through the view's columns rather than the table's, so they rely
        ''' on CreateColumns having filled those fields.
        ''' </summary>
        <System.ComponentModel.DisplayName("TXTVALUE")>
        Public Property TXTVALUE() As String
            Get
                Return [Get](CType(_container, ADRSST04View).TXTVALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, ADRSST04View).TXTVALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as TXTID_DESC because this column carries TXTID.VALUE, the same field that
        ''' ADRSST04Row.TXTID_DESC returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("TXTID_DESC")>
        Public Property TXTID_VALUE() As String
            Get
                Return [Get](CType(_container, ADRSST04View).TXTID_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, ADRSST04View).TXTID_VALUEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
        Public Property TXTID_VALUEFIC() As String
            Get
                Return [Get](CType(_container, ADRSST04View).TXTID_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, ADRSST04View).TXTID_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
        Public Property TXTID_VALUEQMODE() As String
            Get
                Return [Get](CType(_container, ADRSST04View).TXTID_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, ADRSST04View).TXTID_VALUEQMODEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
        Public Property TXTID_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](CType(_container, ADRSST04View).TXTID_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, ADRSST04View).TXTID_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as TXTID because it carries TXTID.VALUEDB, the field behind ADRSST04Row.TXTID.
        ''' Unlike that property, this setter passes the value only to the VALUEDB column and does
        ''' not write VALUE itself.
        ''' </summary>
        <System.ComponentModel.DisplayName("TXTID")>
        Public Property TXTID_VALUEDB() As String
            Get
                Return [Get](CType(_container, ADRSST04View).TXTID_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](CType(_container, ADRSST04View).TXTID_VALUEDBColumn, value)
            End Set
        End Property

#End Region

#Region "ADRS_ADRSST04View - ADRSST04RowView class methods"

#End Region
    End Class
#End Region

End Class 'ADRSST04View
End Namespace
