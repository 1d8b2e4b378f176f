' Models a one-to-many child record set under a BIBL parent row, together with a one-to-one
' LEGALCODE record kept for each of those child rows, and a flattened view that shows fields from
' both tables in a single row. BIBLST10Table owns the rows and, when it is built with a parent
' table, creates the BIBLST10ST01 and LEGALCODE child tables. It then links each child's REFPKEY
' to its own PKEY. Rows find their children by looking up this PKEY in an index on the child's
' REFPKEY, and some accessors add a missing child row when they are read. BIBLST10View maps the
' columns of both tables onto prefixed view columns, and BIBLST10RowView reads and writes through
' those columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Common.CommonFunctions

Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PI.BIBL

Namespace BaseTypes.PI.BIBL

  Partial Public Class BIBLST10View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
#Region "Variables for BIBLST10"
    ''' <summary>
    ''' View columns for the BIBLST10 table's own fields. In this class they are assigned only in
    ''' CreateColumns and stay Nothing until it has run.
    ''' </summary>
    Protected _BIBLST10_LEGALDATEMIGRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BIBLST10_LEGALINFLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

#Region "Variables for LEGALCODE"
    ''' <summary>
    ''' View columns for the LEGALCODE child table's fields. Like the BIBLST10 fields, they are set
    ''' only by CreateColumns.
    ''' </summary>
    Protected _LEGALCODE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LEGALCODE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LEGALCODE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LEGALCODE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LEGALCODE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _LEGALCODE_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

    ''' <summary>
    ''' Every constructor passes the same view name, "BIBL_BIBLST10", to the base. This one builds
    ''' the view over a table with no parent row.
    ''' </summary>
    Public Sub New(mt As BIBLST10View.BIBLST10Table)
      MyBase.New("BIBL_BIBLST10", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of parentRow.
    ''' BIBLST10Table.CreateView picks among them by checking the runtime type of the row it
    ''' receives.
    ''' </summary>
    Public Sub New(parentRow As BIBLView.BIBLRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST10", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLView.BIBLTable.BIBLRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST10", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST10View.BIBLST10RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST10", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLST10View.BIBLST10Table.BIBLST10Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("BIBL_BIBLST10", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds each view column as a wrapper around a table column and names it with its source
    ''' table's prefix, so that fields from the two tables never clash in the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Reads both tables from the base's _tables by name. The CType casts fail if the entries
      ' under "BIBLST10" or "LEGALCODE" are not these nested table types.
      Dim tableBIBLST10 As BIBLST10View.BIBLST10Table = CType(_tables("BIBLST10"), BIBLST10View.BIBLST10Table)
      Dim tableLEGALCODE As BIBLST10View.LEGALCODETable = CType(_tables("LEGALCODE"), BIBLST10View.LEGALCODETable)

      ' The view name "BIBLST10_LEGALDATEMIGR" is bound to the table's LEGALDATEMIGRColumn.
      ' BIBLST10RowView.BIBLST10_LEGALDATEMIGR reads and writes through this column.
      _BIBLST10_LEGALDATEMIGRColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLST10_LEGALDATEMIGR", tableBIBLST10.LEGALDATEMIGRColumn)
      Columns.Add(_BIBLST10_LEGALDATEMIGRColumn)
      _BIBLST10_LEGALINFLColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLST10_LEGALINFL", tableBIBLST10.LEGALINFLColumn)
      Columns.Add(_BIBLST10_LEGALINFLColumn)

      ' Maps the LEGALCODE child's fields into the view, so that one view row shows a BIBLST10 row
      ' together with its legal code fields.
      _LEGALCODE_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LEGALCODE_VALUE", tableLEGALCODE.VALUEColumn)
      Columns.Add(_LEGALCODE_VALUEColumn)
      _LEGALCODE_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LEGALCODE_VALUEDB", tableLEGALCODE.VALUEDBColumn)
      Columns.Add(_LEGALCODE_VALUEDBColumn)
      _LEGALCODE_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LEGALCODE_VALUEFIC", tableLEGALCODE.VALUEFICColumn)
      Columns.Add(_LEGALCODE_VALUEFICColumn)
      _LEGALCODE_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LEGALCODE_VALUEINFOCONDPARAM", tableLEGALCODE.VALUEINFOCONDPARAMColumn)
      Columns.Add(_LEGALCODE_VALUEINFOCONDPARAMColumn)
      _LEGALCODE_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LEGALCODE_VALUEQMODE", tableLEGALCODE.VALUEQMODEColumn)
      Columns.Add(_LEGALCODE_VALUEQMODEColumn)
      _LEGALCODE_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LEGALCODE_VALUE1", tableLEGALCODE.VALUE1Column)
      Columns.Add(_LEGALCODE_VALUE1Column)

    End Sub

#Region "Column-Properties for BIBLST10"
    ''' <summary>
    ''' These properties return the fields filled by CreateColumns, so they return Nothing if read
    ''' before CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property BIBLST10_LEGALDATEMIGRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BIBLST10_LEGALDATEMIGRColumn
      End Get
    End Property
    Public ReadOnly Property BIBLST10_LEGALINFLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _BIBLST10_LEGALINFLColumn
      End Get
    End Property
#End Region

#Region "Column-Properties for LEGALCODE"
    Public ReadOnly Property LEGALCODE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LEGALCODE_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property LEGALCODE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LEGALCODE_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property LEGALCODE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LEGALCODE_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property LEGALCODE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LEGALCODE_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property LEGALCODE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LEGALCODE_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property LEGALCODE_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _LEGALCODE_VALUE1Column
      End Get
    End Property
#End Region
#End Region

    ''' <summary>
    ''' Wraps an inner table row in a BIBLST10RowView bound to this view. The cast fails if innerRow
    ''' does not come from a BIBLST10Table.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New BIBLST10View.BIBLST10RowView(Me, CType(innerRow, BIBLST10View.BIBLST10Table.BIBLST10Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BIBLST10View.BIBLST10RowView)
      End Get
    End Property


    ''' <summary>
    ''' Table of rows that BIBLST10View reports as One_To_Many. Each row points to its parent
    ''' through REFPKEY and owns BIBLST10ST01 and LEGALCODE children keyed on its own PKEY.
    ''' </summary>
    Public Class BIBLST10Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Each column is ReadOnly and assigned once in each constructor. PKEY is the primary key,
      ''' and REFPKEY is the column that parent lookups match against.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly LEGALINFLColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly LEGALDATEMIGRColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor, used by Clone. It builds the columns only and creates no child
      ''' tables or relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BIBLST10")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        LEGALINFLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LEGALINFL")
        LEGALDATEMIGRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LEGALDATEMIGR")

        ' AddColumns adds the current values of the column fields. It must therefore run after all
        ' of them are assigned, or it would add Nothing entries.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used when the table hangs under a BIBLTable. Besides the columns, it creates
      ''' the child tables and the relations to them.
      ''' </summary>
      Public Sub New(parentTable As BIBLView.BIBLTable)
        MyBase.New("BIBLST10", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
        USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        LEGALINFLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LEGALINFL")
        LEGALDATEMIGRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LEGALDATEMIGR")

        AddColumns()
        ' The child tables must exist before CreateRelation runs. Me.Column("BIBLST10ST01",
        ' "REFPKEY") and Me.Column("LEGALCODE", "REFPKEY") look up the child column by table name.
        CreateChildTables()
        ' Each relation pairs this table's PKEY with a child's REFPKEY. The row accessors below
        ' use the same pairing: a child row belongs to the BIBLST10 row whose PKEY equals the
        ' child's REFPKEY.
        CreateRelation("BIBLST10_BIBLST10ST01", Me.Columns.Column("PKEY"), Me.Column("BIBLST10ST01", "REFPKEY"))
        CreateRelation("BIBLST10_LEGALCODE", Me.Columns.Column("PKEY"), Me.Column("LEGALCODE", "REFPKEY"))
        InitClass()
      End Sub

      ''' <summary>
      ''' Starts the copy from the parameterless constructor, so it begins with columns but no child
      ''' tables or relations. InitClone handles the rest.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST10View.BIBLST10Table())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(LEGALINFLColumn)
        Columns.Add(LEGALDATEMIGRColumn)
      End Sub
      ''' <summary>
      ''' Each child is built with Me as its parent table. The locals are not kept: code in this
      ''' file later reaches the children by name, through GetSafeChildTableProperties and
      ''' Me.Column. The method is Overridable, so a subclass can create other children, as long as
      ''' the tables named in the CreateRelation calls still exist afterwards.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim BIBLST10ST01Table As New BIBLST10ST01View.BIBLST10ST01Table(Me)
        Dim LEGALCODETable As New BIBLST10View.LEGALCODETable(Me)

      End Sub

      ''' <summary>
      ''' Chooses a view constructor by the runtime type of parentRow. With no parent row it returns
      ''' a view over this table alone. With one of the four known row types it returns a view tied
      ''' to that row and relation. Any other row type is left to the base.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New BIBLST10View(Me)
        ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
          Return New BIBLST10View(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
          Return New BIBLST10View(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST10View.BIBLST10RowView Then
          Return New BIBLST10View(CType(parentRow, BIBLST10View.BIBLST10RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST10View.BIBLST10Table.BIBLST10Row Then
          Return New BIBLST10View(CType(parentRow, BIBLST10View.BIBLST10Table.BIBLST10Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier, so that a new row has a key before any
      ''' caller assigns PKEY. The child-creating accessors below then replace it with a GUID
      ''' string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Every row created here passes through InitRow, so the primary key is set before the row
        ' is returned.
        Return InitRow(New BIBLST10View.BIBLST10Table.BIBLST10Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BIBLST10View.BIBLST10Table.BIBLST10Row)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.One_To_Many
        End Get
      End Property

      ''' <summary>
      ''' Typed row of BIBLST10Table. Each property finds its column by casting _container to
      ''' BIBLST10Table, so the row must belong to that table type.
      ''' </summary>
      Public Class BIBLST10Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BIBLST10View.BIBLST10Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the position number that BIBLST10ST01_Row gives new children. On this table
        ''' itself, nothing in this class sets it.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).IDXColumn, value)
          End Set
        End Property

        Public Property LEGALINFL As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).LEGALINFLColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).LEGALINFLColumn, value)
          End Set
        End Property

        Public Property LEGALDATEMIGR As String
          Get
            Return [Get](CType(_container, BIBLST10View.BIBLST10Table).LEGALDATEMIGRColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.BIBLST10Table).LEGALDATEMIGRColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Returns the child at position rowIndex among the BIBLST10ST01 rows whose REFPKEY equals
        ''' this row's PKEY. If there are too few and ensureRow is False, it returns Nothing. If
        ''' ensureRow is True, it appends rows until position rowIndex exists and returns the last
        ''' one added. Example: with one existing child and rowIndex 3, it adds rows with IDX 1, 2
        ''' and 3 and returns the row with IDX 3.
        ''' </summary>
        Default Public ReadOnly Property BIBLST10ST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row
          Get
            Dim table As BIBLST10ST01View.BIBLST10ST01Table = CType(GetSafeChildTableProperties("BIBLST10ST01"), BIBLST10ST01View.BIBLST10ST01Table)
            ' The index on REFPKEY yields only the children of this row, in the order the index
            ' keeps them.
            Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
            If rows.Count > rowIndex Then
              Return CType(rows(rowIndex), BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row)
            ElseIf ensureRow Then
              Dim Row As BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row
              ' The loop stops only because rows.Count grows with each AddRow. IDX is read from
              ' rows.Count before the add, so new rows are numbered after the ones already
              ' present.
              Do
                Row = CType(table.NewRow(), BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row)
                ' The "N" format gives 32 hexadecimal digits with no hyphens. This replaces the
                ' RowIdentifier key that InitRow set.
                Row.PKEY = System.Guid.NewGuid().ToString("N")
                Row.REFPKEY = PKEY
                Row.IDX = rows.Count
                table.AddRow(Row)
              Loop While rows.Count <= rowIndex
              Return Row
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Returns all BIBLST10ST01 children of this row through the same REFPKEY index. Unlike the
        ''' indexed property, it never adds rows.
        ''' </summary>
        Public ReadOnly Property BIBLST10ST01_Rows() As IEnumerable(Of BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row)
          Get
            Dim table As BIBLST10ST01View.BIBLST10ST01Table = CType(GetSafeChildTableProperties("BIBLST10ST01"), BIBLST10ST01View.BIBLST10ST01Table)
            Return table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row)()
          End Get
        End Property


        ''' <summary>
        ''' Returns the first LEGALCODE row whose REFPKEY equals this row's PKEY. If there is none,
        ''' it creates one with a GUID PKEY, adds it to the table and returns it. Even reading this
        ''' property can therefore add a row. IDX on the new row is left as NewRow made it.
        ''' </summary>
        Public ReadOnly Property LEGALCODE_Row As BIBLST10View.LEGALCODETable.LEGALCODERow
          Get
            Dim table As BIBLST10View.LEGALCODETable = CType(GetSafeChildTableProperties("LEGALCODE"), BIBLST10View.LEGALCODETable)
            Dim rows = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), BIBLST10View.LEGALCODETable.LEGALCODERow)
            Else
              Dim Row As BIBLST10View.LEGALCODETable.LEGALCODERow = CType(table.NewRow(), BIBLST10View.LEGALCODETable.LEGALCODERow)
              Row.PKEY = System.Guid.NewGuid().ToString("N")
              Row.REFPKEY = PKEY
              table.AddRow(Row)
              Return Row
            End If
          End Get
        End Property

        ''' <summary>
        ''' The getter returns VALUEDB, and through LEGALCODE_Row it creates the LEGALCODE row if
        ''' that is missing.
        ''' </summary>
        Public Property LEGALCODE As String
          Get
            Return LEGALCODE_Row.VALUEDB
          End Get
          Set(value As String)
            ' Writes only when Compare.String reports a different value. It then sets both VALUEDB
            ' and VALUE to the new value and clears VALUE1. Example: with VALUEDB "B", setting "A"
            ' gives VALUEDB "A", VALUE "A" and VALUE1 Nothing. Setting "A" again changes nothing
            ' and leaves VALUE1 as it was.
            With LEGALCODE_Row
              If Not Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE, so right after a change through LEGALCODE it returns the raw value that was
        ''' written, until something else sets VALUE.
        ''' </summary>
        Public ReadOnly Property LEGALCODE_DESC As String
          Get
            Return LEGALCODE_Row.VALUE
          End Get
        End Property

      End Class
    End Class


    ''' <summary>
    ''' Child table reported as One_To_One. BIBLST10Row.LEGALCODE_Row keeps to this by using only
    ''' the first row that matches a given REFPKEY and by adding a row only when none exists.
    ''' </summary>
    Public Class LEGALCODETable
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

      ''' <summary>
      ''' Parameterless constructor, used by Clone. It adds only the columns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LEGALCODE")

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Unlike BIBLST10Table, this constructor creates no child tables and no relations, so
      ''' LEGALCODE is a leaf of the tree.
      ''' </summary>
      Public Sub New(parentTable As BIBLST10View.BIBLST10Table)
        MyBase.New("LEGALCODE", parentTable)

        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BIBLST10View.LEGALCODETable())
      End Function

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
      End Sub

      ''' <summary>
      ''' Same rule as BIBLST10Table.InitRow: the primary key starts as the row's RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BIBLST10View.LEGALCODETable.LEGALCODERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BIBLST10View.LEGALCODETable.LEGALCODERow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.One_To_One
        End Get
      End Property

      ''' <summary>
      ''' Typed row of LEGALCODETable. Its properties cast _container to LEGALCODETable to find
      ''' their columns.
      ''' </summary>
      Public Class LEGALCODERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BIBLST10View.LEGALCODETable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Shown as LEGALCODE_DESC. The parent's LEGALCODE setter writes it together with VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the value that the parent's LEGALCODE property reads and compares against.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The parent's LEGALCODE setter clears this whenever VALUEDB changes.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, BIBLST10View.LEGALCODETable).VALUE1Column)
          End Get
          Set(value As String)
            [Set](CType(_container, BIBLST10View.LEGALCODETable).VALUE1Column, value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' Row of BIBLST10View. Each property casts _container to BIBLST10View and reads or writes
    ''' through the matching view column, so it only works after CreateColumns has filled those
    ''' columns.
    ''' </summary>
    Public Class BIBLST10RowView
      Inherits ObroFen.Data.ModelRowView

#Region "Table Properties for BIBLST10"
      ''' <summary>
      ''' The DisplayName drops the "BIBLST10_" prefix, so the field is shown by its table column
      ''' name.
      ''' </summary>
      <System.ComponentModel.DisplayName("LEGALDATEMIGR")>
      Public Property BIBLST10_LEGALDATEMIGR As String
        Get
          Return [Get](CType(_container, BIBLST10View).BIBLST10_LEGALDATEMIGRColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).BIBLST10_LEGALDATEMIGRColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("LEGALINFL")>
      Public Property BIBLST10_LEGALINFL As String
        Get
          Return [Get](CType(_container, BIBLST10View).BIBLST10_LEGALINFLColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).BIBLST10_LEGALINFLColumn, value)
        End Set
      End Property
#End Region

#Region "Table Properties for LEGALCODE"
      ''' <summary>
      ''' Displayed as "LEGALCODE_DESC", the same name as BIBLST10Row.LEGALCODE_DESC, which also
      ''' reads VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("LEGALCODE_DESC")>
      Public Property LEGALCODE_VALUE As String
        Get
          Return [Get](CType(_container, BIBLST10View).LEGALCODE_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).LEGALCODE_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as "LEGALCODE". This setter writes only VALUEDB; unlike BIBLST10Row.LEGALCODE,
      ''' it neither copies the value into VALUE nor clears VALUE1.
      ''' </summary>
      <System.ComponentModel.DisplayName("LEGALCODE")>
      Public Property LEGALCODE_VALUEDB As String
        Get
          Return [Get](CType(_container, BIBLST10View).LEGALCODE_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).LEGALCODE_VALUEDBColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("LEGALCODE_VALUEFIC")>
      Public Property LEGALCODE_VALUEFIC As String
        Get
          Return [Get](CType(_container, BIBLST10View).LEGALCODE_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).LEGALCODE_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("LEGALCODE_VALUEINFOCONDPARAM")>
      Public Property LEGALCODE_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, BIBLST10View).LEGALCODE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).LEGALCODE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("LEGALCODE_VALUEQMODE")>
      Public Property LEGALCODE_VALUEQMODE As String
        Get
          Return [Get](CType(_container, BIBLST10View).LEGALCODE_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).LEGALCODE_VALUEQMODEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE1 is written here directly. BIBLST10Row.LEGALCODE clears it only when VALUEDB changes
      ''' through that property.
      ''' </summary>
      <System.ComponentModel.DisplayName("LEGALCODE_VALUE1")>
      Public Property LEGALCODE_VALUE1 As String
        Get
          Return [Get](CType(_container, BIBLST10View).LEGALCODE_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, BIBLST10View).LEGALCODE_VALUE1Column, value)
        End Set
      End Property

#End Region
    End Class
  End Class

End Namespace
