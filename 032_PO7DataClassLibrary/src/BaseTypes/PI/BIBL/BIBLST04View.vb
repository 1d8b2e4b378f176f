' Defines a model view named BIBL_BIBLST04 over a BIBLST04 table combined with values from a UDID
' child table, along with the typed table, row and row-view classes behind it. A BIBLST04Table
' built under a BIBLView.BIBLTable parent creates a UDIDTable as its child and links the two by a
' relation from its PKEY to the child's REFPKEY. Each BIBLST04Row reaches its UDID row through
' that key and creates one when none exists. The view's CreateColumns maps four BIBLST04 columns
' and five UDID columns into view columns, and NewRow wraps table rows in BIBLST04RowView. The
' table's CreateView picks the view constructor that matches the kind of parent row.
Imports System.ComponentModel
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.AC.DOK
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.BIBL
  Partial Public Class BIBLST04View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The nine protected column fields below stay Nothing until CreateColumns runs, so the public
    ''' column properties and every BIBLST04RowView accessor depend on CreateColumns having run
    ''' first. Each field is the view-level counterpart of one source column.
    ''' </summary>
    Protected _BIBLST04_UDVALSTRColumn As ModelColumn(Of String, String)
    Protected _BIBLST04_UDVALDATColumn As ModelColumn(Of DateTime, DateTime)
    Protected _BIBLST04_UDVALNUMColumn As ModelColumn(Of Decimal, Decimal)
    Protected _BIBLST04_UDORDINALColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' The five UDID_ columns take their data from the UDID child table, not from BIBLST04 itself.
    ''' Their names carry the UDID_ prefix so they can sit beside the BIBLST04_ columns in one view.
    ''' </summary>
    Protected _UDID_VALUEColumn As ModelColumn(Of String, String)
    Protected _UDID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UDID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UDID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UDID_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the root view directly over a BIBLST04 table, with no parent row. Every constructor
    ''' passes the same view name, BIBL_BIBLST04, so each overload produces the same view shape and
    ''' differs only in where the rows come from.
    ''' </summary>
    Public Sub New(mt As BIBLST04Table)
      MyBase.New("BIBL_BIBLST04", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads take a parent that is either a view row or a model row, of
    ''' either BIBL or BIBLST04. They are the targets that BIBLST04Table.CreateView chooses between,
    ''' using the runtime type of the parent row.
    ''' </summary>
    Public Sub New(parentRow As BIBLView.BIBLRowView, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST04", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST04", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST04RowView, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST04", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST04Table.BIBLST04Row, relation As ModelRelation)
      MyBase.New("BIBL_BIBLST04", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Fetches the two source tables by name and casts them. A missing key or a table of another
    ''' type fails here, before any column exists. Each view column is named table_column and wraps
    ''' one source column. Its default matches the source table's default: Nothing for strings,
    ''' DateTime.MinValue for dates, 0D for decimals and 0 for integers.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mainTable As BIBLST04Table = DirectCast(_tables.Value("BIBLST04"), BIBLST04Table)
      Dim udidTbl As UDIDTable = DirectCast(_tables.Value("UDID"), UDIDTable)
      ' Columns are added in a fixed order: the four BIBLST04 value columns first, then the five
      ' UDID columns. Adding a column here also requires a backing field, a property and a
      ' BIBLST04RowView accessor further down.
      _BIBLST04_UDVALSTRColumn = New ModelColumn(Of String, String)("BIBLST04_UDVALSTR", mainTable.UDVALSTRColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_BIBLST04_UDVALSTRColumn)
      _BIBLST04_UDVALDATColumn = New ModelColumn(Of DateTime, DateTime)("BIBLST04_UDVALDAT", mainTable.UDVALDATColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
      Columns.Add(_BIBLST04_UDVALDATColumn)
      _BIBLST04_UDVALNUMColumn = New ModelColumn(Of Decimal, Decimal)("BIBLST04_UDVALNUM", mainTable.UDVALNUMColumn, Nothing, 0D, New ModelColumnFilter() {})
      Columns.Add(_BIBLST04_UDVALNUMColumn)
      _BIBLST04_UDORDINALColumn = New ModelColumn(Of Integer, Integer)("BIBLST04_UDORDINAL", mainTable.UDORDINALColumn, Nothing, 0, New ModelColumnFilter() {})
      Columns.Add(_BIBLST04_UDORDINALColumn)
      ' UDID columns read from the child table's columns. They line up with the UDID_Row and UDID
      ' properties of BIBLST04Row, which read and write the same VALUE and VALUEDB columns.
      _UDID_VALUEColumn = New ModelColumn(Of String, String)("UDID_VALUE", udidTbl.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_UDID_VALUEColumn)
      _UDID_VALUEFICColumn = New ModelColumn(Of String, String)("UDID_VALUEFIC", udidTbl.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_UDID_VALUEFICColumn)
      _UDID_VALUEQMODEColumn = New ModelColumn(Of String, String)("UDID_VALUEQMODE", udidTbl.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_UDID_VALUEQMODEColumn)
      _UDID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UDID_VALUEINFOCONDPARAM", udidTbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_UDID_VALUEINFOCONDPARAMColumn)
      _UDID_VALUEDBColumn = New ModelColumn(Of String, String)("UDID_VALUEDB", udidTbl.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
      Columns.Add(_UDID_VALUEDBColumn)
    End Sub

    Public ReadOnly Property BIBLST04_UDVALSTRColumn As ModelColumn(Of String, String)
      Get
        Return _BIBLST04_UDVALSTRColumn
      End Get
    End Property

    Public ReadOnly Property BIBLST04_UDVALDATColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return _BIBLST04_UDVALDATColumn
      End Get
    End Property

    Public ReadOnly Property BIBLST04_UDVALNUMColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _BIBLST04_UDVALNUMColumn
      End Get
    End Property

    Public ReadOnly Property BIBLST04_UDORDINALColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _BIBLST04_UDORDINALColumn
      End Get
    End Property

    Public ReadOnly Property UDID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _UDID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property UDID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _UDID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property UDID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _UDID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property UDID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _UDID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property UDID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _UDID_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in the typed row view. The DirectCast throws InvalidCastException when
    ''' the inner row is not a BIBLST04Row, so this view can only hold rows from a BIBLST04Table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BIBLST04RowView(Me, DirectCast(innerRow, BIBLST04Table.BIBLST04Row))
    End Function

    ''' <summary>
    ''' Reports the typed row-view class, which must match the type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BIBLST04RowView)
      End Get
    End Property

    ''' <summary>
    ''' Typed table holding the BIBLST04 rows. It has a string primary key PKEY, two REFPKEY columns
    ''' and the typed UD value columns. Under a BIBL parent it also owns a UDID description table.
    ''' </summary>
    Public Class BIBLST04Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly and are assigned only in the constructors. Each constructor
      ''' must assign all ten before AddColumns runs, or Nothing would be added to Columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly UDVALSTRColumn As ModelColumn(Of String)
      Public ReadOnly UDVALDATColumn As ModelColumn(Of DateTime)
      Public ReadOnly UDVALNUMColumn As ModelColumn(Of Decimal)
      Public ReadOnly UDORDINALColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' This parameterless constructor is the one Clone uses. It builds and registers the columns
      ''' only: it creates no UDID child table and no BIBLST04_UDID relation.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BIBLST04")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        UDVALSTRColumn = New ModelColumn(Of String)("UDVALSTR", Nothing, New ModelColumnFilter() {})
        UDVALDATColumn = New ModelColumn(Of DateTime)("UDVALDAT", DateTime.MinValue, New ModelColumnFilter() {})
        UDVALNUMColumn = New ModelColumn(Of Decimal)("UDVALNUM", 0D, New ModelColumnFilter() {})
        UDORDINALColumn = New ModelColumn(Of Integer)("UDORDINAL", 0, New ModelColumnFilter() {})
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table as a child of a BIBL table. After the columns are in place it creates the
      ''' UDID child and then the relation. The order is needed because the relation looks up the
      ''' UDID table's REFPKEY column by table name.
      ''' </summary>
      Public Sub New(parentTable As BIBLView.BIBLTable)
        MyBase.New("BIBLST04", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
        USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        UDVALSTRColumn = New ModelColumn(Of String)("UDVALSTR", Nothing, New ModelColumnFilter() {})
        UDVALDATColumn = New ModelColumn(Of DateTime)("UDVALDAT", DateTime.MinValue, New ModelColumnFilter() {})
        UDVALNUMColumn = New ModelColumn(Of Decimal)("UDVALNUM", 0D, New ModelColumnFilter() {})
        UDORDINALColumn = New ModelColumn(Of Integer)("UDORDINAL", 0, New ModelColumnFilter() {})
        AddColumns()
        CreateChildTables()
        ' Links this table's PKEY to UDID.REFPKEY. BIBLST04Row.UDID_Row follows the same pairing
        ' by hand when it searches the child table for rows whose REFPKEY equals the parent's
        ' PKEY.
        MyBase.CreateRelation("BIBLST04_UDID", MyBase.Columns.Column("PKEY"), MyBase.Column("UDID", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, so the new instance starts with the same
      ''' columns and InitClone fills in the rest.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST04Table())
      End Function

      ''' <summary>
      ''' Registers the columns in a fixed order: key, the two user-data columns, the references,
      ''' IDX, and then the four value columns.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(UDVALSTRColumn)
        Columns.Add(UDVALDATColumn)
        Columns.Add(UDVALNUMColumn)
        Columns.Add(UDORDINALColumn)
      End Sub

      ''' <summary>
      ''' Constructs a UDIDTable with this table as its parent. The local variable is never read, so
      ''' the child has to become reachable through the parent, where the relation step and UDID_Row
      ''' look it up by the name UDID. The method is Overridable, so a subclass can supply other
      ''' children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim childTable As New UDIDTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of the parent row. With no parent row it
      ''' returns the root view and ignores parentRelation. Any parent type not listed here falls
      ''' through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          view = New BIBLST04View(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          view = New BIBLST04View(DirectCast(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          view = New BIBLST04View(DirectCast(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST04RowView Then
          view = New BIBLST04View(DirectCast(parentRow, BIBLST04RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST04Row Then
          view = New BIBLST04View(DirectCast(parentRow, BIBLST04Row), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      ''' <summary>
      ''' Sets each new row's primary key column to the row identifier, so every row has a key
      ''' before it is added. UDID_Row later replaces the UDID key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' NewRow only creates and initializes the row; the caller must still add it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BIBLST04Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BIBLST04Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks BIBLST04 as a child table, while UDIDTable reports itself as a description table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over a BIBLST04Table. Each property casts _container to BIBLST04Table to find
      ''' its column, so a row whose container is another table type throws InvalidCastException on
      ''' any access.
      ''' </summary>
      Public Class BIBLST04Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BIBLST04Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is the value UDID_Row matches against UDID.REFPKEY. Changing it after a UDID row
        ''' exists leaves that row pointing at the old key, and the next UDID_Row read creates a
        ''' fresh row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BIBLST04Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BIBLST04Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BIBLST04Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BIBLST04Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BIBLST04Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BIBLST04Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BIBLST04Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BIBLST04Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BIBLST04Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BIBLST04Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, BIBLST04Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, BIBLST04Table).IDXColumn, value)
          End Set
        End Property

        Public Property UDVALSTR As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, BIBLST04Table).UDVALSTRColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, BIBLST04Table).UDVALSTRColumn, value)
          End Set
        End Property

        Public Property UDVALDAT As DateTime
          Get
            Return Me.[Get](Of DateTime)(DirectCast(_container, BIBLST04Table).UDVALDATColumn)
          End Get
          Set(value As DateTime)
            Me.[Set](Of DateTime)(DirectCast(_container, BIBLST04Table).UDVALDATColumn, value)
          End Set
        End Property

        Public Property UDVALNUM As Decimal
          Get
            Return Me.[Get](Of Decimal)(DirectCast(_container, BIBLST04Table).UDVALNUMColumn)
          End Get
          Set(value As Decimal)
            Me.[Set](Of Decimal)(DirectCast(_container, BIBLST04Table).UDVALNUMColumn, value)
          End Set
        End Property

        Public Property UDORDINAL As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, BIBLST04Table).UDORDINALColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, BIBLST04Table).UDORDINALColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the UDID row whose REFPKEY equals this row's PKEY, building one if none exists.
        ''' Reading the property therefore has a side effect: a row with no match gains a new UDID
        ''' row in the child table.
        ''' </summary>
        Public ReadOnly Property UDID_Row As UDIDTable.UDIDRow
          Get
            Dim row As UDIDTable.UDIDRow
            ' The child table is looked up by the name UDID; this relies on CreateChildTables
            ' having run for this table.
            Dim childTable As UDIDTable = DirectCast(MyBase.GetSafeChildTableProperties("UDID"), UDIDTable)
            ' Uses an index on REFPKEY and looks up the rows keyed by this row's PKEY. If several
            ' rows match, only the first one returned is used.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = DirectCast(rows(0), UDIDTable.UDIDRow)
            Else
              ' A new UDID row gets a fresh GUID in N format (32 hex digits, no hyphens) as its
              ' key. This overwrites the identifier InitRow assigned, and REFPKEY ties the row to
              ' this parent before it is added.
              row = DirectCast(childTable.NewRow(), UDIDTable.UDIDRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the UDID row's VALUEDB. Like UDID_DESC, it goes through UDID_Row, so
        ''' even a read can add a UDID row.
        ''' </summary>
        Public Property UDID As String
          Get
            Return UDID_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row As UDIDTable.UDIDRow = UDID_Row
            ' Writes only when the new value differs from the stored VALUEDB, using the shared
            ' string comparer. If VALUEDB is already "A", setting "A" leaves VALUE and VALUE1
            ' through VALUE7 untouched.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              ' On a change, VALUEDB and VALUE both take the new value and VALUE1 through VALUE7
              ' are cleared. For example, changing "A" to "B" leaves VALUEDB = "B", VALUE = "B"
              ' and VALUE1 through VALUE7 = Nothing.
              row.VALUEDB = value
              row.VALUE = value
              row.VALUE1 = Nothing
              row.VALUE2 = Nothing
              row.VALUE3 = Nothing
              row.VALUE4 = Nothing
              row.VALUE5 = Nothing
              row.VALUE6 = Nothing
              row.VALUE7 = Nothing
            End If
            row = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns the UDID row's VALUE. Right after a change through the UDID setter this equals
        ''' VALUEDB, until something else writes VALUE.
        ''' </summary>
        Public ReadOnly Property UDID_DESC As String
          Get
            Return UDID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Typed description table for the UDID values of BIBLST04 rows. Rows point back to their
    ''' parent through REFPKEY. VALUEDB, VALUE and seven spare VALUE1 through VALUE7 strings are
    ''' stored alongside three other string columns.
    ''' </summary>
    Public Class UDIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ModelColumn(Of String)
      Public ReadOnly VALUE6Column As ModelColumn(Of String)
      Public ReadOnly VALUE7Column As ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone; unlike the parent-aware constructor, it attaches the table to no parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("UDID")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing, New ModelColumnFilter() {})
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing, New ModelColumnFilter() {})
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the table as a child of a BIBLST04 table under the name UDID, which is the name the
      ''' parent uses to find it. The table itself creates no children or relations.
      ''' </summary>
      Public Sub New(parentTable As BIBLST04Table)
        MyBase.New("UDID", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing, New ModelColumnFilter() {})
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing, New ModelColumnFilter() {})
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the parameterless constructor, so the clone has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UDIDTable())
      End Function

      ''' <summary>
      ''' Registers the columns in a fixed order: key, parent reference, IDX, the named VALUE
      ''' columns, and then VALUE1 through VALUE7.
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
        Columns.Add(VALUE1Column)
        Columns.Add(VALUE2Column)
        Columns.Add(VALUE3Column)
        Columns.Add(VALUE4Column)
        Columns.Add(VALUE5Column)
        Columns.Add(VALUE6Column)
        Columns.Add(VALUE7Column)
      End Sub

      ''' <summary>
      ''' Same key rule as BIBLST04Table: the row identifier becomes the primary key. UDID_Row
      ''' overwrites it with a GUID for rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UDIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UDIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.DescriptionTable
        End Get
      End Property

      ''' <summary>
      ''' Typed UDID row. Every accessor casts _container to UDIDTable to reach its column.
      ''' </summary>
      Public Class UDIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As UDIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning BIBLST04 row; UDID_Row searches on this column.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(DirectCast(_container, UDIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(DirectCast(_container, UDIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value BIBLST04Row.UDID reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE2Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE3Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE4Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE5Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE6Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7 As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, UDIDTable).VALUE7Column)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, UDIDTable).VALUE7Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class BIBLST04RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName attributes hold the labels shown for each view property. Most repeat the
      ''' column name, but the two UDID entries below are renamed to match the row properties.
      ''' </summary>
      <DisplayName("UDVALSTR")>
      Public Property BIBLST04_UDVALSTR As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BIBLST04View).BIBLST04_UDVALSTRColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BIBLST04View).BIBLST04_UDVALSTRColumn, value)
        End Set
      End Property

      <DisplayName("UDVALDAT")>
      Public Property BIBLST04_UDVALDAT As DateTime
        Get
          Return Me.[Get](Of DateTime)(DirectCast(_container, BIBLST04View).BIBLST04_UDVALDATColumn)
        End Get
        Set(value As DateTime)
          Me.[Set](Of DateTime)(DirectCast(_container, BIBLST04View).BIBLST04_UDVALDATColumn, value)
        End Set
      End Property

      <DisplayName("UDVALNUM")>
      Public Property BIBLST04_UDVALNUM As Decimal
        Get
          Return Me.[Get](Of Decimal)(DirectCast(_container, BIBLST04View).BIBLST04_UDVALNUMColumn)
        End Get
        Set(value As Decimal)
          Me.[Set](Of Decimal)(DirectCast(_container, BIBLST04View).BIBLST04_UDVALNUMColumn, value)
        End Set
      End Property

      <DisplayName("UDORDINAL")>
      Public Property BIBLST04_UDORDINAL As Integer
        Get
          Return Me.[Get](Of Integer)(DirectCast(_container, BIBLST04View).BIBLST04_UDORDINALColumn)
        End Get
        Set(value As Integer)
          Me.[Set](Of Integer)(DirectCast(_container, BIBLST04View).BIBLST04_UDORDINALColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property reads UDID.VALUE, the same column BIBLST04Row.UDID_DESC returns, which
      ''' explains the UDID_DESC display name.
      ''' </summary>
      <DisplayName("UDID_DESC")>
      Public Property UDID_VALUE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("UDID_VALUEFIC")>
      Public Property UDID_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("UDID_VALUEQMODE")>
      Public Property UDID_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("UDID_VALUEINFOCONDPARAM")>
      Public Property UDID_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property reads UDID.VALUEDB, the column behind BIBLST04Row.UDID, so it is displayed
      ''' as UDID. Writing through this view column goes straight to VALUEDB and skips the clearing
      ''' of VALUE1 through VALUE7 that the row's UDID setter performs.
      ''' </summary>
      <DisplayName("UDID")>
      Public Property UDID_VALUEDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, BIBLST04View).UDID_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class
End Namespace
