' Builds a view that flattens three one-to-one child value tables into a single row per parent
' record. BV_P23UIDBERTable holds the parent rows, keyed by PKEY. When it is built under an
' ADRSTable, it creates the child tables P23UIDBER, P23BANREDEBER and P23BABREDEBER and relates
' its PKEY to each child's REFPKEY. BV_P23UIDBERView then maps five columns of each child into
' fifteen view columns, and BV_P23UIDBERRowView reads and writes them by property. On the table
' row, each child accessor finds or adds the matching child row, so even reading a value can grow
' a child table.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS

  Partial Public Class BV_P23UIDBERView

    Inherits ObroFen.Data.Specialized.ModelView

#Region " BV_P23UIDBERView "

    ''' <summary>
    ''' View columns for the P23UIDBER child, one per source column. They stay Nothing until
    ''' CreateColumns assigns them, so the public accessors below are only meaningful after columns
    ''' have been created.
    ''' </summary>
    Protected _P23UIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _P23UIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _P23UIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _P23UIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _P23UIDBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View columns for the P23BANREDEBER child, filled by CreateColumns in the same five-column
    ''' order as the other two groups.
    ''' </summary>
    Protected _P23BANREDEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _P23BANREDEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _P23BANREDEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _P23BANREDEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _P23BANREDEBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' View columns for the P23BABREDEBER child, filled by CreateColumns last, after the other two
    ''' groups.
    ''' </summary>
    Protected _P23BABREDEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _P23BABREDEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _P23BABREDEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _P23BABREDEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _P23BABREDEBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Root view over a whole table. Every constructor passes the same view name, so the overloads
    ''' differ only in where the rows come from. CreateView uses this one when it is given no parent
    ''' row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_P23UIDBERTable)
      MyBase.New("ADRS_BV_P23UIDBER", mt)
    End Sub 'New

    ''' <summary>
    ''' Builds the view over the child rows that the relation reaches from a parent row view. The
    ''' four parent-row overloads match, one for one, the type tests in
    ''' BV_P23UIDBERTable.CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_P23UIDBER", parentRow, relation)
    End Sub 'New

    ''' <summary>
    ''' Same as the row-view overload, but starts from a raw ADRSRow instead of its view wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_P23UIDBER", parentRow, relation)
    End Sub 'New

    ''' <summary>
    ''' Overload for a parent that is itself a row view of this view type, allowing a relation back
    ''' into the same kind of data.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_P23UIDBERRowView, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_P23UIDBER", parentRow, relation)
    End Sub 'New

    ''' <summary>
    ''' Overload for a raw BV_P23UIDBERRow parent; it is the last specific case tested in CreateView
    ''' before that method falls back to the base implementation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_P23UIDBERTable.BV_P23UIDBERRow, ByVal relation As ModelRelation)
      MyBase.New("ADRS_BV_P23UIDBER", parentRow, relation)
    End Sub 'New

    ''' <summary>
    ''' Creates the fifteen view columns. Each view column is named by joining the child table name
    ''' and the source column with an underscore, so "P23UIDBER" and VALUEFIC give
    ''' "P23UIDBER_VALUEFIC". The row view reads the columns back through the accessor properties
    ''' rather than by name, so renaming a column here changes only what outside name-based lookups
    ''' see.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The child tables are fetched by the names BV_P23UIDBERTable gives them. DirectCast throws
      ' InvalidCastException if an entry is not of the expected table type, so these names and
      ' types must stay in step with CreateChildTables.
      Dim t1 As P23UIDBERTable = DirectCast(_tables.Value("P23UIDBER"), P23UIDBERTable)
      Dim t2 As P23BANREDEBERTable = DirectCast(_tables.Value("P23BANREDEBER"), P23BANREDEBERTable)
      Dim t3 As P23BABREDEBERTable = DirectCast(_tables.Value("P23BABREDEBER"), P23BABREDEBERTable)
      ' Each view column is backed by a column of a child table, and the same pattern repeats for
      ' t2 and t3. The Add order sets the order of the view's column collection: VALUE, VALUEFIC,
      ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB for each table in turn.
      _P23UIDBER_VALUEColumn = New ModelColumn(Of String, String)("P23UIDBER_VALUE", t1.VALUEColumn)
      Columns.Add(_P23UIDBER_VALUEColumn)
      _P23UIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("P23UIDBER_VALUEFIC", t1.VALUEFICColumn)
      Columns.Add(_P23UIDBER_VALUEFICColumn)
      _P23UIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P23UIDBER_VALUEQMODE", t1.VALUEQMODEColumn)
      Columns.Add(_P23UIDBER_VALUEQMODEColumn)
      _P23UIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P23UIDBER_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
      Columns.Add(_P23UIDBER_VALUEINFOCONDPARAMColumn)
      _P23UIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("P23UIDBER_VALUEDB", t1.VALUEDBColumn)
      Columns.Add(_P23UIDBER_VALUEDBColumn)

      ' Second group: the same five columns, taken from the P23BANREDEBER table.
      _P23BANREDEBER_VALUEColumn = New ModelColumn(Of String, String)("P23BANREDEBER_VALUE", t2.VALUEColumn)
      Columns.Add(_P23BANREDEBER_VALUEColumn)
      _P23BANREDEBER_VALUEFICColumn = New ModelColumn(Of String, String)("P23BANREDEBER_VALUEFIC", t2.VALUEFICColumn)
      Columns.Add(_P23BANREDEBER_VALUEFICColumn)
      _P23BANREDEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P23BANREDEBER_VALUEQMODE", t2.VALUEQMODEColumn)
      Columns.Add(_P23BANREDEBER_VALUEQMODEColumn)
      _P23BANREDEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P23BANREDEBER_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
      Columns.Add(_P23BANREDEBER_VALUEINFOCONDPARAMColumn)
      _P23BANREDEBER_VALUEDBColumn = New ModelColumn(Of String, String)("P23BANREDEBER_VALUEDB", t2.VALUEDBColumn)
      Columns.Add(_P23BANREDEBER_VALUEDBColumn)

      ' Third group: the same five columns, taken from the P23BABREDEBER table.
      _P23BABREDEBER_VALUEColumn = New ModelColumn(Of String, String)("P23BABREDEBER_VALUE", t3.VALUEColumn)
      Columns.Add(_P23BABREDEBER_VALUEColumn)
      _P23BABREDEBER_VALUEFICColumn = New ModelColumn(Of String, String)("P23BABREDEBER_VALUEFIC", t3.VALUEFICColumn)
      Columns.Add(_P23BABREDEBER_VALUEFICColumn)
      _P23BABREDEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("P23BABREDEBER_VALUEQMODE", t3.VALUEQMODEColumn)
      Columns.Add(_P23BABREDEBER_VALUEQMODEColumn)
      _P23BABREDEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("P23BABREDEBER_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
      Columns.Add(_P23BABREDEBER_VALUEINFOCONDPARAMColumn)
      _P23BABREDEBER_VALUEDBColumn = New ModelColumn(Of String, String)("P23BABREDEBER_VALUEDB", t3.VALUEDBColumn)
      Columns.Add(_P23BABREDEBER_VALUEDBColumn)

    End Sub 'CreateColumns

    ''' <summary>
    ''' The accessors from here on return the fields set in CreateColumns. The row view properties
    ''' go through them, so a row view read before the columns exist would hand Nothing to Get and
    ''' Set.
    ''' </summary>
    Public ReadOnly Property P23UIDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _P23UIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property P23UIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _P23UIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property P23UIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _P23UIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property P23UIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _P23UIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property P23UIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _P23UIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the P23BANREDEBER group; they follow the same rules as the first group.
    ''' </summary>
    Public ReadOnly Property P23BANREDEBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BANREDEBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property P23BANREDEBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BANREDEBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property P23BANREDEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BANREDEBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property P23BANREDEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BANREDEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property P23BANREDEBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BANREDEBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the P23BABREDEBER group; they follow the same rules as the first group.
    ''' </summary>
    Public ReadOnly Property P23BABREDEBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BABREDEBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property P23BABREDEBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BABREDEBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property P23BABREDEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BABREDEBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property P23BABREDEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BABREDEBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property P23BABREDEBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _P23BABREDEBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each underlying row in a BV_P23UIDBERRowView tied to this view. The DirectCast
    ''' requires the inner row to be a BV_P23UIDBERRow; any other row type throws
    ''' InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_P23UIDBERRowView(Me, DirectCast(innerRow, BV_P23UIDBERTable.BV_P23UIDBERRow))
    End Function 'NewRow

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so it must change together with NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BV_P23UIDBERRowView)
      End Get
    End Property

#End Region

#Region " BV_P23UIDBERTable "

    ''' <summary>
    ''' Parent table of the structure. It holds only key, reference key and index; all values live
    ''' in the three child tables that its constructor creates and relates.
    ''' </summary>
    Public Class BV_P23UIDBERTable

      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key and the side that every child relation starts from. InitRow fills
      ''' it from the row identifier, and the child accessors use it as the lookup value for
      ''' REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX defaults to 0 rather than Nothing because it is an Integer column.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

      ''' <summary>
      ''' Constructor used by Clone. It adds only the three own columns and creates no child tables
      ''' or relations, so a clone carries whatever InitClone copies over and nothing more.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_P23UIDBER")
        AddColumns()
        InitClass()
      End Sub 'New

      ''' <summary>
      ''' The order of steps matters. The columns must exist before the relations use PKEY, and
      ''' CreateChildTables must run before the relations because Column("P23UIDBER", "REFPKEY")
      ''' looks the child up by table name. InitClass comes last, after the structure is complete.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New("BV_P23UIDBER", parentTable)
        AddColumns()
        ' make children
        CreateChildTables()

        ' Make relations
        CreateRelation("BV_P23UIDBER_P23UIDBER", Columns.Column("PKEY"), Column("P23UIDBER", "REFPKEY"), True)
        ' Relates PKEY to the REFPKEY of the second child, with the same flag as the first
        ' relation.
        CreateRelation("BV_P23UIDBER_P23BANREDEBER", Columns.Column("PKEY"), Column("P23BANREDEBER", "REFPKEY"), True)
        ' Third relation. All three use the child's REFPKEY, which the row accessors also set to
        ' the parent's PKEY when they add a child row.
        CreateRelation("BV_P23UIDBER_P23BABREDEBER", Columns.Column("PKEY"), Column("P23BABREDEBER", "REFPKEY"), True)
        InitClass()
      End Sub 'New

      ''' <summary>
      ''' Starts the clone from the protected constructor, which skips child tables and relations,
      ''' and leaves the copying to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_P23UIDBERTable)
      End Function 'Clone

      ''' <summary>
      ''' Registers the three field-initialized columns in declaration order. Both constructors call
      ''' it before anything else, so the columns are in place before InitClass or any relation
      ''' runs.
      ''' </summary>
      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub 'AddColumns

      ''' <summary>
      ''' Creates one table of each child type with Me as parent. The locals are dropped straight
      ''' away, so the constructor calls must link each child to this table: the relations and
      ''' CreateColumns later find the children only by name through that link. An override must
      ''' still supply tables under these three names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim t As P23UIDBERTable
        t = New P23UIDBERTable(Me)
        Dim b As P23BANREDEBERTable
        b = New P23BANREDEBERTable(Me)
        Dim b1 As P23BABREDEBERTable
        b1 = New P23BABREDEBERTable(Me)
      End Sub 'CreateChildTables

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow. A missing parent gives the
      ''' root view over the whole table, and each of the four parent types gets the matching
      ''' overload. Any other row type is passed to the base implementation, so a new parent type
      ''' needs both a constructor and a branch here.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BV_P23UIDBERView(Me)
        End If
        If TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New BV_P23UIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        End If
        If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New BV_P23UIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        End If
        If TypeOf parentRow Is BV_P23UIDBERView.BV_P23UIDBERRowView Then
          Return New BV_P23UIDBERView(DirectCast(parentRow, BV_P23UIDBERView.BV_P23UIDBERRowView), parentRelation)
        End If
        If TypeOf parentRow Is BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow Then
          Return New BV_P23UIDBERView(DirectCast(parentRow, BV_P23UIDBERView.BV_P23UIDBERTable.BV_P23UIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function 'CreateView

      ''' <summary>
      ''' Gives every new row a primary key equal to its row identifier before it is returned from
      ''' NewRow, so a row is keyed even if the caller sets nothing.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function 'InitRow

      ''' <summary>
      ''' NewRow always goes through InitRow, so rows made this way carry the identifier-based key.
      ''' Code that builds a BV_P23UIDBERRow directly skips that step.
      ''' </summary>
      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_P23UIDBERRow(Me))
      End Function 'NewRow

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BV_P23UIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a BaseView. The three child tables report BaseDataCLN instead.
      ''' </summary>
      Public Overrides ReadOnly Property [TableKind]() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.BaseView
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the parent table. Besides its own three fields, it exposes each child as a
      ''' row accessor plus a value property and a description property.
      ''' </summary>
      Public Class BV_P23UIDBERRow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_P23UIDBERTable)
          MyBase.New(table)
        End Sub 'New

        ''' <summary>
        ''' Each property casts _container to BV_P23UIDBERTable to reach the typed column, so the
        ''' row must belong to a table of that type.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, BV_P23UIDBERTable)).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, BV_P23UIDBERTable)).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, BV_P23UIDBERTable)).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, BV_P23UIDBERTable)).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)((DirectCast(_container, BV_P23UIDBERTable)).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((DirectCast(_container, BV_P23UIDBERTable)).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Find-or-create accessor for the P23UIDBER child. The getter takes the REFPKEY index of
        ''' the child table and asks it for rows equal to this row's PKEY. If any match, the first
        ''' is returned and any others are ignored. If none match, a new child row is made, given a
        ''' new PKEY in the Guid "N" format (32 hex digits, no hyphens) and REFPKEY = PKEY, and
        ''' added to the child table. For example, a first read on parent "A1" adds one child with
        ''' REFPKEY "A1", and later reads return that same row.
        ''' </summary>
        Public ReadOnly Property P23UIDBER_Row() As P23UIDBERTable.P23UIDBERRow
          Get
            Dim childRow As P23UIDBERTable.P23UIDBERRow
            Dim childTable As P23UIDBERTable = DirectCast(GetSafeChildTableProperties("P23UIDBER"), P23UIDBERTable)
            ' The index is requested on every read rather than cached, so it reflects rows added
            ' since the last call, including one added by an earlier call to this getter.
            Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If foundRows.Count <> 0 Then
              childRow = DirectCast(foundRows(0), P23UIDBERTable.P23UIDBERRow)
            Else
              ' childTable.NewRow already keys the row by its identifier through InitRow; the next
              ' line replaces that key with a Guid.
              childRow = DirectCast(childTable.NewRow(), P23UIDBERTable.P23UIDBERRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              ' The row is added only after REFPKEY is set, so the index lookup on later reads can
              ' find it.
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property

        ''' <summary>
        ''' Stored value of the P23UIDBER child, read from VALUEDB. Because it goes through
        ''' P23UIDBER_Row, even the getter adds a child row when none exists.
        ''' </summary>
        Public Property P23U() As String
          Get
            Return P23UIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The With block resolves the child row once, so the comparison and both writes act on
            ' the same row.
            With P23UIDBER_Row
              ' Writes happen only when the shared string comparer reports the old and new values
              ' as different. For example, with VALUEDB "X" and VALUE "Text", setting "Y" makes
              ' both "Y". Setting "X" again changes nothing, and VALUE stays "Text".
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is overwritten with the same raw value, so after any change through this
                ' property the description equals the stored value until something else sets
                ' VALUE.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description side of the pair. It reads the child's VALUE column and, like the getter
        ''' above, adds the child row on first access.
        ''' </summary>
        Public ReadOnly Property P23U_DESC() As String
          Get
            Return P23UIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create accessor, here for the P23BANREDEBER child, matched on REFPKEY =
        ''' PKEY. The first match wins, and when none exists a new row is added with a Guid "N" key.
        ''' </summary>
        Public ReadOnly Property P23BANREDEBER_Row() As P23BANREDEBERTable.P23BANREDEBERRow
          Get
            Dim childRow As P23BANREDEBERTable.P23BANREDEBERRow
            Dim childTable As P23BANREDEBERTable = DirectCast(GetSafeChildTableProperties("P23BANREDEBER"), P23BANREDEBERTable)
            Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If foundRows.Count <> 0 Then
              childRow = DirectCast(foundRows(0), P23BANREDEBERTable.P23BANREDEBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), P23BANREDEBERTable.P23BANREDEBERRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property

        ''' <summary>
        ''' Value of the P23BANREDEBER child. The setter writes VALUEDB and VALUE together, and only
        ''' when the comparer finds a difference.
        ''' </summary>
        Public Property P23BANREDE() As String
          Get
            Return P23BANREDEBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With P23BANREDEBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads the P23BANREDEBER child's VALUE, adding the child row if it does not exist yet.
        ''' </summary>
        Public ReadOnly Property P23BANREDE_DESC() As String
          Get
            Return P23BANREDEBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create accessor for the P23BABREDEBER child. It behaves like the other two,
        ''' including adding a row as a side effect of reading.
        ''' </summary>
        Public ReadOnly Property P23BABREDEBER_Row() As P23BABREDEBERTable.P23BABREDEBERRow
          Get
            Dim childRow As P23BABREDEBERTable.P23BABREDEBERRow
            Dim childTable As P23BABREDEBERTable = DirectCast(GetSafeChildTableProperties("P23BABREDEBER"), P23BABREDEBERTable)
            Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If foundRows.Count <> 0 Then
              childRow = DirectCast(foundRows(0), P23BABREDEBERTable.P23BABREDEBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), P23BABREDEBERTable.P23BABREDEBERRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property

        ''' <summary>
        ''' Value of the P23BABREDEBER child. As with the other two pairs, a changed value is copied
        ''' into VALUE as well as VALUEDB.
        ''' </summary>
        Public Property P23BABREDE() As String
          Get
            Return P23BABREDEBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With P23BABREDEBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads the P23BABREDEBER child's VALUE, adding the child row if it does not exist yet.
        ''' </summary>
        Public ReadOnly Property P23BABREDE_DESC() As String
          Get
            Return P23BABREDEBER_Row.VALUE
          End Get
        End Property

      End Class 'BV_P23UIDBERRow

    End Class 'BV_P23UIDBERTable

#End Region

#Region " P23UIDBERTable "

    ''' <summary>
    ''' First child table. Each parent row is expected to have one row here, matched through
    ''' REFPKEY. It carries eight columns: key, reference, index and five value columns.
    ''' </summary>
    Public Class P23UIDBERTable

      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key. The parent's accessor replaces the identifier-based key with a
      ''' Guid when it adds the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY holds the parent row's PKEY. It is both the target of the BV_P23UIDBER_P23UIDBER
      ''' relation and the indexed lookup column used by P23UIDBER_Row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' VALUEDB holds the stored value and VALUE its description. The parent row's P23U setter
      ''' writes both. The other three value columns are not touched by any code shown here.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Used by Clone only. It builds the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("P23UIDBER")
        AddColumns()
        InitClass()
      End Sub 'New

      ''' <summary>
      ''' Attaches the table to its BV_P23UIDBERTable parent. CreateChildTables relies on this link,
      ''' because it keeps no reference of its own to the new table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_P23UIDBERTable)
        MyBase.New("P23UIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub 'New

      ''' <summary>
      ''' Clones start from the parentless constructor, and InitClone fills in the rest.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New P23UIDBERTable)
      End Function 'Clone

      ''' <summary>
      ''' Column order here sets the order of the table's column collection. It matches the order of
      ''' the field declarations above.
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
      End Sub 'AddColumns

      ''' <summary>
      ''' Keys each new row by its row identifier, the same rule the parent table applies.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function 'InitRow

      ''' <summary>
      ''' Used by the parent row's P23UIDBER_Row accessor when no matching child exists. That
      ''' accessor then overwrites PKEY and sets REFPKEY before adding the row.
      ''' </summary>
      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return InitRow(New P23UIDBERRow(Me))
      End Function 'NewRow

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(P23UIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' All three child tables report BaseDataCLN, which sets them apart from the BaseView parent.
      ''' </summary>
      Public Overrides ReadOnly Property [TableKind]() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.BaseDataCLN
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the first child table. Each property casts _container to P23UIDBERTable, so
      ''' the row must belong to a table of that type.
      ''' </summary>
      Public Class P23UIDBERRow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As P23UIDBERTable)
          MyBase.New(table)
        End Sub 'New

        Public Property PKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)((DirectCast(_container, P23UIDBERTable)).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((DirectCast(_container, P23UIDBERTable)).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Description column. It is overwritten together with VALUEDB whenever P23U on the parent
        ''' row changes the value.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Stored value column. The parent row's P23U reads it, and the setter compares against it
        ''' before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23UIDBERTable)).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23UIDBERTable)).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'P23UIDBERRow

    End Class 'P23UIDBERTable

#End Region

#Region " P23BANREDEBERTable "

    ''' <summary>
    ''' Second child table, with the same eight-column layout and rules as P23UIDBERTable. Its
    ''' REFPKEY is matched against the parent's PKEY by P23BANREDEBER_Row.
    ''' </summary>
    Public Class P23BANREDEBERTable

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
      ''' Parentless constructor, used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("P23BANREDEBER")
        AddColumns()
        InitClass()
      End Sub 'New

      ''' <summary>
      ''' Links the table to its BV_P23UIDBERTable parent so it can be found by the name
      ''' "P23BANREDEBER".
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_P23UIDBERTable)
        MyBase.New("P23BANREDEBER", parentTable)
        AddColumns()
        InitClass()
      End Sub 'New

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New P23BANREDEBERTable)
      End Function 'Clone

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub 'AddColumns

      ''' <summary>
      ''' Keys new rows by their identifier; P23BANREDEBER_Row replaces that key with a Guid.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function 'InitRow

      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return InitRow(New P23BANREDEBERRow(Me))
      End Function 'NewRow

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(P23BANREDEBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property [TableKind]() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.BaseDataCLN
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the second child table; its accessors require the container to be a
      ''' P23BANREDEBERTable.
      ''' </summary>
      Public Class P23BANREDEBERRow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As P23BANREDEBERTable)
          MyBase.New(table)
        End Sub 'New

        Public Property PKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)((DirectCast(_container, P23BANREDEBERTable)).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent row's P23BANREDE setter.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Stored value read by P23BANREDE, and compared against by its setter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BANREDEBERTable)).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BANREDEBERTable)).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'P23BANREDEBERRow

    End Class 'P23BANREDEBERTable

#End Region

#Region " P23BABREDEBERTable "

    ''' <summary>
    ''' Third child table, laid out and keyed like the other two. P23BABREDEBER_Row finds its rows
    ''' through REFPKEY.
    ''' </summary>
    Public Class P23BABREDEBERTable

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
      ''' Parentless constructor, used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("P23BABREDEBER")
        AddColumns()
        InitClass()
      End Sub 'New

      ''' <summary>
      ''' Links the table to its BV_P23UIDBERTable parent so that the relation and the view can find
      ''' it by name.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_P23UIDBERTable)
        MyBase.New("P23BABREDEBER", parentTable)
        AddColumns()
        InitClass()
      End Sub 'New

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New P23BABREDEBERTable)
      End Function 'Clone

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub 'AddColumns

      ''' <summary>
      ''' Keys new rows by their identifier before the parent accessor overwrites PKEY with a Guid.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function 'InitRow

      Public Overloads Overrides Function NewRow() As ModelRowBase
        Return InitRow(New P23BABREDEBERRow(Me))
      End Function 'NewRow

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(P23BABREDEBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property [TableKind]() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.BaseDataCLN
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the third child table; its accessors require the container to be a
      ''' P23BABREDEBERTable.
      ''' </summary>
      Public Class P23BABREDEBERRow

        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As P23BABREDEBERTable)
          MyBase.New(table)
        End Sub 'New

        Public Property PKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)((DirectCast(_container, P23BABREDEBERTable)).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Written together with VALUEDB by the parent row's P23BABREDE setter.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Stored value read by P23BABREDE, and compared against by its setter.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)((DirectCast(_container, P23BABREDEBERTable)).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set]((DirectCast(_container, P23BABREDEBERTable)).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'P23BABREDEBERRow

    End Class 'P23BABREDEBERTable

#End Region

#Region " BV_P23UIDBERRowView "

    Partial Public Class BV_P23UIDBERRowView

      Inherits ModelRowView

      ''' <summary>
      ''' Each property casts _container to BV_P23UIDBERView, so a row view must belong to that
      ''' view, and it passes the view column as a ModelColumn(Of String) to the generic Get and
      ''' Set. The display names follow one pattern: VALUE appears as "&lt;table&gt;_DESC" and
      ''' VALUEDB as the bare table name, matching the value and description pair on the table row.
      ''' </summary>
      <DisplayName("P23UIDBER_DESC")>
      Public Overloads Property P23UIDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Shown under its own column name. Unlike the table row, the row view exposes the three
      ''' extra value columns directly.
      ''' </summary>
      <DisplayName("P23UIDBER_VALUEFIC")>
      Public Overloads Property P23UIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23UIDBER_VALUEQMODE")>
      Public Overloads Property P23UIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23UIDBER_VALUEINFOCONDPARAM")>
      Public Overloads Property P23UIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Shown simply as "P23UIDBER". Writing here sets only the VALUEDB view column and, unlike
      ''' the table row's P23U setter, does not copy the value into VALUE.
      ''' </summary>
      <DisplayName("P23UIDBER")>
      Public Overloads Property P23UIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23UIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Description of the second child, shown as "P23BANREDEBER_DESC". It follows the same naming
      ''' pattern as the first group.
      ''' </summary>
      <DisplayName("P23BANREDEBER_DESC")>
      Public Overloads Property P23BANREDEBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23BANREDEBER_VALUEFIC")>
      Public Overloads Property P23BANREDEBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23BANREDEBER_VALUEQMODE")>
      Public Overloads Property P23BANREDEBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23BANREDEBER_VALUEINFOCONDPARAM")>
      Public Overloads Property P23BANREDEBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Stored value of the second child, shown as "P23BANREDEBER". It is written on its own,
      ''' without touching the description column.
      ''' </summary>
      <DisplayName("P23BANREDEBER")>
      Public Overloads Property P23BANREDEBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BANREDEBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Description of the third child, shown as "P23BABREDEBER_DESC".
      ''' </summary>
      <DisplayName("P23BABREDEBER_DESC")>
      Public Overloads Property P23BABREDEBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23BABREDEBER_VALUEFIC")>
      Public Overloads Property P23BABREDEBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23BABREDEBER_VALUEQMODE")>
      Public Overloads Property P23BABREDEBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("P23BABREDEBER_VALUEINFOCONDPARAM")>
      Public Overloads Property P23BABREDEBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Stored value of the third child, shown as "P23BABREDEBER". It is the last of the fifteen
      ''' view columns created in CreateColumns.
      ''' </summary>
      <DisplayName("P23BABREDEBER")>
      Public Overloads Property P23BABREDEBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(DirectCast(_container, BV_P23UIDBERView).P23BABREDEBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class 'BV_P23UIDBERRowView

#End Region

  End Class 'BV_P23UIDBERView

End Namespace
