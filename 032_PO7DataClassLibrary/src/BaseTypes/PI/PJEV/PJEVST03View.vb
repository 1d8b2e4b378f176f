' Defines a typed data model for the PJEVST03 table and a view over it, in which each PJEVST03 row
' has two detail tables, ADRSFUNCTION and ADRSID, linked from its PKEY to their REFPKEY.
' PJEVST03Table builds its columns. When it is given a parent PJEVTable, it also creates both
' detail tables and the two relations to them. CreateView picks a PJEVST03View constructor by the
' runtime type of the parent row. The view adds ten columns that show the detail tables' value
' columns next to the main row, and PJEVST03RowView reads and writes through them. PJEVST03Row
' reaches its first ADRSFUNCTION or ADRSID detail row through an index on REFPKEY, creating and
' adding that row on first access.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Imports PatConstants


Namespace BaseTypes.PI.PJEV

  ' PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View
  Partial Public Class PJEVST03View

    Inherits ObroFen.Data.Specialized.ModelView

    '***************************************
    '*****  Additional Table columns  ******
    '***************************************

    Protected _ADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View columns that mirror the ADRSFUNCTION detail table. Here they are assigned only in
    ''' CreateColumns, so the matching read-only properties below return Nothing until that method
    ''' has run.
    ''' </summary>
    Protected _ADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The five ADRSID columns use the same column suffixes as the five ADRSFUNCTION ones above,
    ''' giving ten extra view columns in all.
    ''' </summary>
    Protected _ADRSID_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRSID_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the whole table with no parent filter. CreateView uses this constructor
    ''' when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As PJEVST03View.PJEVST03Table)
      MyBase.New("PJEV_PJEVST03", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the parameter type, whether a row view or a
    ''' plain row from PJEV or from PJEVST03 itself. Each passes the same view name and the relation
    ''' to the base class, which restricts the view to rows reached through that relation.
    ''' CreateView needs one overload per type so it can dispatch by the runtime type of the row.
    ''' </summary>
    Public Sub New(ByVal parentRow As PJEVView.PJEVRowView, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST03", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PJEVView.PJEVTable.PJEVRow, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST03", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PJEVST03View.PJEVST03RowView, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST03", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PJEVST03View.PJEVST03Table.PJEVST03Row, ByVal relation As ModelRelation)
      MyBase.New("PJEV_PJEVST03", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Takes the two detail tables from _tables by their names and wraps five value columns of each
    ''' as view columns. CType throws if an entry is not of the expected table class. Both casts
    ''' happen before any column is added, so a failed cast leaves Columns without any of the ten
    ''' additions.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim functionTable As ADRSFUNCTIONTable = CType(Me._tables.Value("ADRSFUNCTION"), ADRSFUNCTIONTable)
      Dim idTable As ADRSIDTable = CType(Me._tables.Value("ADRSID"), ADRSIDTable)

      ' Each view column gets the name "<detail table>_<column>" and wraps the matching
      ' detail-table column. It is stored in its field first and then added to Columns, so the
      ' field and the collection hold the same instance.
      Me._ADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUE", functionTable.VALUEColumn)
      Me.Columns.Add(Me._ADRSFUNCTION_VALUEColumn)
      Me._ADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEFIC", functionTable.VALUEFICColumn)
      Me.Columns.Add(Me._ADRSFUNCTION_VALUEFICColumn)
      Me._ADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEQMODE", functionTable.VALUEQMODEColumn)
      Me.Columns.Add(Me._ADRSFUNCTION_VALUEQMODEColumn)
      Me._ADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEINFOCONDPARAM", functionTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
      Me._ADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSFUNCTION_VALUEDB", functionTable.VALUEDBColumn)
      Me.Columns.Add(Me._ADRSFUNCTION_VALUEDBColumn)
      ' The ADRSID columns follow in the same order as the ADRSFUNCTION ones, so in Columns all
      ' five ADRSFUNCTION columns come before the ADRSID ones.
      Me._ADRSID_VALUEColumn = New ModelColumn(Of String, String)("ADRSID_VALUE", idTable.VALUEColumn)
      Me.Columns.Add(Me._ADRSID_VALUEColumn)
      Me._ADRSID_VALUEFICColumn = New ModelColumn(Of String, String)("ADRSID_VALUEFIC", idTable.VALUEFICColumn)
      Me.Columns.Add(Me._ADRSID_VALUEFICColumn)
      Me._ADRSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRSID_VALUEQMODE", idTable.VALUEQMODEColumn)
      Me.Columns.Add(Me._ADRSID_VALUEQMODEColumn)
      Me._ADRSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRSID_VALUEINFOCONDPARAM", idTable.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me._ADRSID_VALUEINFOCONDPARAMColumn)
      Me._ADRSID_VALUEDBColumn = New ModelColumn(Of String, String)("ADRSID_VALUEDB", idTable.VALUEDBColumn)
      Me.Columns.Add(Me._ADRSID_VALUEDBColumn)
    End Sub
    ''' <summary>
    ''' Returns the column built in CreateColumns. PJEVST03RowView reads and writes the ADRSFUNCTION
    ''' value through this property. The other nine properties below follow the same pattern.
    ''' </summary>
    Public ReadOnly Property ADRSFUNCTION_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSFUNCTION_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSFUNCTION_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSFUNCTION_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSFUNCTION_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ADRSFUNCTION_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSFUNCTION_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ADRSID_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return Me._ADRSID_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' Wraps an inner table row in the typed row view for this view. innerRow must be a
    ''' PJEVST03Row; any other row type makes the CType throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New PJEVST03RowView(Me, CType(innerRow, PJEVST03Table.PJEVST03Row))
    End Function
    ''' <summary>
    ''' Reports the row view type, which matches the object NewRow builds above.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(PJEVST03View.PJEVST03RowView)
      End Get
    End Property
  End Class

  ' PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View.PJEVST03Table
  Partial Public Class PJEVST03View
    '*************************************************************************
    Public Class PJEVST03Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the primary key in both constructors. InitRow fills it with the row
      ''' identifier when a row is created, and both relations to the detail tables start from it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only non-string column of this table.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)

      ''' <summary>
      ''' Parameterless constructor used by Clone. Unlike the public constructor, it creates no
      ''' detail tables and no relations, so a clone starts with just the six columns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PJEVST03")

        '=== add columns ===

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

        ' AddColumns must come after the six fields are assigned, otherwise it would add Nothing
        ' entries to Columns.
        AddColumns()

        '=== initialize model table ===

        InitClass()
      End Sub

      '** CloneTable **
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone receives a fresh instance made by the protected constructor, so the clone is
        ' built without the detail tables or relations.
        Return MyBase.InitClone(New PJEVST03View.PJEVST03Table)
      End Function
      ''' <summary>
      ''' Adds the columns in a fixed order, PKEY, the two USERDAT columns, REFPKEY, REFPKEYMAIN and
      ''' IDX. Both constructors call it once, right after creating the column objects.
      ''' </summary>
      Protected Sub AddColumns()
        '=== add columns ====

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.USERDATZUIDBERColumn)
        Me.Columns.Add(Me.USERDATAENIDBERColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.REFPKEYMAINColumn)
        Me.Columns.Add(Me.IDXColumn)
      End Sub
      ''' <summary>
      ''' Full constructor for a PJEVST03 table under a PJEV parent table. It builds the same
      ''' columns as the protected constructor, then the two detail tables and the relations to
      ''' them.
      ''' </summary>
      Public Sub New(ByVal parentTable As PJEVView.PJEVTable)
        MyBase.New("PJEVST03", parentTable)

        '=== add columns ===

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

        ' The order matters here. Columns must exist before CreateRelation looks up PKEY, and
        ' CreateChildTables must run before the relations, because each relation looks up a detail
        ' table's REFPKEY column by table name.
        AddColumns()
        CreateChildTables()
        ' Links PKEY of this table to REFPKEY of ADRSFUNCTION. This is the same pairing the
        ' ADRSFUNCTION_Row property follows through its REFPKEY index.
        CreateRelation("PJEVST03_ADRSFUNCTION", Me.Columns.Column("PKEY"), MyBase.Column("ADRSFUNCTION", "REFPKEY"), True)
        ' Same link for ADRSID, from PKEY here to ADRSID.REFPKEY.
        CreateRelation("PJEVST03_ADRSID", Me.Columns.Column("PKEY"), MyBase.Column("ADRSID", "REFPKEY"), True)

        '=== initialize model table ===

        InitClass()
      End Sub
      ''' <summary>
      ''' Each detail table receives Me as its parent table. The locals are never read afterwards,
      ''' and the relations in the constructor reach the tables by name. This method is Overridable,
      ''' so a subclass can replace it, but the relation lookups in the constructor still expect
      ''' tables named ADRSFUNCTION and ADRSID.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim functionTable As ADRSFUNCTIONTable = New ADRSFUNCTIONTable(Me)
        Dim idTable As ADRSIDTable = New ADRSIDTable(Me)
      End Sub
      ''' <summary>
      ''' Chooses the PJEVST03View constructor that matches the runtime type of parentRow and passes
      ''' parentRelation along. The branches are tested in order, and the first type that matches
      ''' wins.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          ' if the parent row is null, return a view of this table
          Return New PJEVST03View(Me)
        ElseIf TypeOf parentRow Is PJEVView.PJEVRowView Then
          ' A PJEV row view is narrowed by TypeOf and passed to its typed overload. The three
          ' branches below do the same for a PJEV row, a PJEVST03 row view and a PJEVST03 row.
          Return New PJEVST03View(CType(parentRow, PJEVView.PJEVRowView), parentRelation)
        ElseIf TypeOf parentRow Is PJEVView.PJEVTable.PJEVRow Then
          Return New PJEVST03View(CType(parentRow, PJEVView.PJEVTable.PJEVRow), parentRelation)
        ElseIf TypeOf parentRow Is PJEVST03View.PJEVST03RowView Then
          Return New PJEVST03View(CType(parentRow, PJEVST03View.PJEVST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is PJEVST03View.PJEVST03Table.PJEVST03Row Then
          Return New PJEVST03View(CType(parentRow, PJEVST03View.PJEVST03Table.PJEVST03Row), parentRelation)
        End If

        ' Any other parent row type goes to the base implementation. For such a row, this table
        ' creates no PJEVST03View itself.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function
      ''' <summary>
      ''' Sets the primary-key column to the row's RowIdentifier. This gives every new row a key
      ''' before anything else writes to it.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed PJEVST03Row owned by this table and passes it through InitRow, so callers
      ''' get a row whose key is already set.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return Me.InitRow(New PJEVST03Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(PJEVST03View.PJEVST03Table.PJEVST03Row)
        End Get
      End Property
      ''' <summary>
      ''' Marks this table as an extension table, while its two detail tables report Detail.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.ExtensionTable
        End Get
      End Property
      '*************************************************************************

      Public Class PJEVST03Row
        Inherits ObroFen.Data.ModelRow
        '** PJEVST03.PKEY **
        '* PJEVST03Row.PKEY Get/Set
        Public Property PKEY() As String
          ' Property referring to tables column PKEY
          Get
            ' Each accessor casts _container to PJEVST03Table to reach the column field. The row
            ' must therefore belong to a PJEVST03Table, or the cast throws.
            Return MyBase.Get(CType(Me._container, PJEVST03View.PJEVST03Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.PJEVST03Table).PKEYColumn, value)
          End Set
        End Property
        '** PJEVST03.USERDATZUIDBER **
        '* PJEVST03Row.USERDATZUIDBER Get/Set
        Public Property USERDATZUIDBER() As String
          ' Property referring to tables column USERDATZUIDBER
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.PJEVST03Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.PJEVST03Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        '** PJEVST03.USERDATAENIDBER **
        '* PJEVST03Row.USERDATAENIDBER Get/Set
        Public Property USERDATAENIDBER() As String
          ' Property referring to tables column USERDATAENIDBER
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.PJEVST03Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.PJEVST03Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        '** PJEVST03.REFPKEY **
        '* PJEVST03Row.REFPKEY Get/Set
        Public Property REFPKEY() As String
          ' Property referring to tables column REFPKEY
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.PJEVST03Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.PJEVST03Table).REFPKEYColumn, value)
          End Set
        End Property
        '** PJEVST03.REFPKEYMAIN **
        '* PJEVST03Row.REFPKEYMAIN Get/Set
        Public Property REFPKEYMAIN() As String
          ' Property referring to tables column REFPKEYMAIN
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.PJEVST03Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.PJEVST03Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        '** PJEVST03.IDX **
        '* PJEVST03Row.IDX Get/Set
        Public Property IDX() As Integer
          ' Property referring to tables column IDX
          Get
            ' IDX reads and writes an Integer column, unlike the string-typed columns above.
            Return MyBase.Get(CType(Me._container, PJEVST03View.PJEVST03Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(CType(Me._container, PJEVST03View.PJEVST03Table).IDXColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION **
        '* PJEVST03Row.ADRSFUNCTION_Row Get
        Public ReadOnly Property ADRSFUNCTION_Row() As PJEVST03View.ADRSFUNCTIONTable.ADRSFUNCTIONRow
          Get
            ' Returns the first ADRSFUNCTION row whose REFPKEY equals this row's PKEY. If none
            ' exists, it adds one. Reading this property can therefore add a row to the detail
            ' table.
            Dim result As PJEVST03View.ADRSFUNCTIONTable.ADRSFUNCTIONRow = Nothing
            ' Fetches the ADRSFUNCTION detail table by name and casts it to ADRSFUNCTIONTable;
            ' CType throws if the object is of another type.
            Dim table As ADRSFUNCTIONTable = CType(MyBase.GetSafeChildTableProperties("ADRSFUNCTION"), ADRSFUNCTIONTable)

            ' Uses an index on REFPKEY, so the lookup is keyed on this row's PKEY rather than a
            ' scan of the detail rows.
            Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
            Dim rows = index.Rows(Me.PKEY)
            ' If several detail rows share this REFPKEY, only the first one from the index is
            ' used, and the rest are never reached through this property.
            If rows.Count <> 0 Then
              result = DirectCast(rows.Item(0), PJEVST03View.ADRSFUNCTIONTable.ADRSFUNCTIONRow)
            Else
              ' With no match, a new row comes from the table's NewRow, whose InitRow has already
              ' put the row identifier into PKEY.
              result = CType(table.NewRow, PJEVST03View.ADRSFUNCTIONTable.ADRSFUNCTIONRow)
              ' That PKEY is then replaced by a new GUID in "N" format, which is 32 hex digits
              ' without hyphens.
              result.PKEY = Guid.NewGuid.ToString("N")
              ' Sets REFPKEY to this row's PKEY, so the index finds the new row on the next call
              ' and this method does not add another one.
              result.REFPKEY = PKEY
              ' Adds the row to the table. From then on it is visible to the REFPKEY lookup and to
              ' views built on the ADRSFUNCTION relation.
              table.AddRow(result)
            End If

            Return result
          End Get
        End Property
        '* PJEVST03Row.ADRSFUNCTION Get/Set
        Public Property ADRSFUNCTION() As String
          Get
            ' Returns VALUEDB of the detail row. Like every use of ADRSFUNCTION_Row, it first
            ' creates the detail row if it is missing.
            Return Me.ADRSFUNCTION_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.ADRSFUNCTION_Row
              ' Writes only when the new value differs from VALUEDB by
              ' CommonFunctions.Compare.String. For example, if VALUEDB is "A", setting "A" writes
              ' nothing, while setting "B" sets both VALUEDB and VALUE to "B".
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE follows VALUEDB on every real change, so ADRSFUNCTION_DESC returns the
                ' value just set until something else writes VALUE.
                .VALUE = value
              End If
            End With
          End Set
        End Property
        '* PJEVST03Row.ADRSFUNCTION_DESC Get
        Public ReadOnly Property ADRSFUNCTION_DESC() As String
          Get
            ' Returns VALUE of the detail row. After a setter call that changed the value, this
            ' equals VALUEDB.
            Return Me.ADRSFUNCTION_Row.VALUE
          End Get
        End Property
        '** ADRSID **
        '* PJEVST03Row.ADRSID_Row Get
        Public ReadOnly Property ADRSID_Row() As PJEVST03View.ADRSIDTable.ADRSIDRow
          Get
            ' Same lookup-or-create logic as ADRSFUNCTION_Row, here for ADRSID. It finds the first
            ' ADRSID row whose REFPKEY equals this PKEY, or adds a new one with a GUID key and
            ' that REFPKEY.
            Dim result As PJEVST03View.ADRSIDTable.ADRSIDRow = Nothing
            Dim table As ADRSIDTable = CType(MyBase.GetSafeChildTableProperties("ADRSID"), ADRSIDTable)

            Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
            ' Lookup by this row's PKEY through the REFPKEY index. Only the first match is ever
            ' returned.
            Dim rows = index.Rows(Me.PKEY)
            If rows.Count <> 0 Then
              result = DirectCast(rows.Item(0), PJEVST03View.ADRSIDTable.ADRSIDRow)
            Else
              ' A new detail row is created only when the index finds no match, and it gets a GUID
              ' "N" PKEY in place of the identifier from InitRow.
              result = CType(table.NewRow, PJEVST03View.ADRSIDTable.ADRSIDRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              table.AddRow(result)
            End If

            Return result
          End Get
        End Property
        '* PJEVST03Row.ADRSID Get/Set
        Public Property ADRSID() As String
          Get
            ' Reads VALUEDB, which may create the ADRSID detail row as a side effect.
            Return Me.ADRSID_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.ADRSID_Row
              ' Writes VALUEDB and VALUE only when the value actually changes, which keeps the two
              ' in step, as for ADRSFUNCTION.
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        '* PJEVST03Row.ADRSID_DESC Get
        Public ReadOnly Property ADRSID_DESC() As String
          Get
            ' Returns VALUE of the ADRSID detail row, which follows VALUEDB after each change made
            ' through ADRSID.
            Return Me.ADRSID_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Binds the row to its owning table. That table is the _container the accessors above cast
        ''' to PJEVST03Table.
        ''' </summary>
        Public Sub New(ByVal table As PJEVST03Table)
          MyBase.New(table)
        End Sub 'New
      End Class
    End Class

    ''' <summary>
    ''' Row of a PJEVST03View. Its properties go through the view's ten extra columns rather than
    ''' the PJEVST03Row helpers, so they do not use the lookup-or-create logic above.
    ''' </summary>
    Public Class PJEVST03RowView
      Inherits ModelRowView
      '** PJEVST03.ADRSFUNCTION_VALUE **
      '* PJEVST03RowView.ADRSFUNCTION_VALUE Get/Set
      <System.ComponentModel.DisplayName("ADRSFUNCTION_DESC")> _
      Public Property ADRSFUNCTION_VALUE() As String
        Get
          ' Casts _container to PJEVST03View to reach the view column. The DisplayName
          ' ADRSFUNCTION_DESC matches the PJEVST03Row property that also returns VALUE.
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSFUNCTION_VALUEFIC **
      '* PJEVST03RowView.ADRSFUNCTION_VALUEFIC Get/Set
      <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEFIC")> _
      Public Property ADRSFUNCTION_VALUEFIC() As String
        Get
          ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own column names as display
          ' names, unlike VALUE and VALUEDB.
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEFICColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSFUNCTION_VALUEQMODE **
      '* PJEVST03RowView.ADRSFUNCTION_VALUEQMODE Get/Set
      <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEQMODE")> _
      Public Property ADRSFUNCTION_VALUEQMODE() As String
        Get
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEQMODEColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSFUNCTION_VALUEINFOCONDPARAM **
      '* PJEVST03RowView.ADRSFUNCTION_VALUEINFOCONDPARAM Get/Set
      <System.ComponentModel.DisplayName("ADRSFUNCTION_VALUEINFOCONDPARAM")> _
      Public Property ADRSFUNCTION_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSFUNCTION_VALUEDB **
      '* PJEVST03RowView.ADRSFUNCTION_VALUEDB Get/Set
      <System.ComponentModel.DisplayName("ADRSFUNCTION")> _
      Public Property ADRSFUNCTION_VALUEDB() As String
        Get
          ' VALUEDB is displayed as ADRSFUNCTION, matching the PJEVST03Row property whose getter
          ' returns VALUEDB.
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSFUNCTION_VALUEDBColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSID_VALUE **
      '* PJEVST03RowView.ADRSID_VALUE Get/Set
      <System.ComponentModel.DisplayName("ADRSID_DESC")> _
      Public Property ADRSID_VALUE() As String
        Get
          ' ADRSID_VALUE is displayed as ADRSID_DESC, following the same mapping as
          ' ADRSFUNCTION_VALUE.
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSID_VALUEColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSID_VALUEFIC **
      '* PJEVST03RowView.ADRSID_VALUEFIC Get/Set
      <System.ComponentModel.DisplayName("ADRSID_VALUEFIC")> _
      Public Property ADRSID_VALUEFIC() As String
        Get
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSID_VALUEFICColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSID_VALUEQMODE **
      '* PJEVST03RowView.ADRSID_VALUEQMODE Get/Set
      <System.ComponentModel.DisplayName("ADRSID_VALUEQMODE")> _
      Public Property ADRSID_VALUEQMODE() As String
        Get
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSID_VALUEQMODEColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSID_VALUEINFOCONDPARAM **
      '* PJEVST03RowView.ADRSID_VALUEINFOCONDPARAM Get/Set
      <System.ComponentModel.DisplayName("ADRSID_VALUEINFOCONDPARAM")> _
      Public Property ADRSID_VALUEINFOCONDPARAM() As String
        Get
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      '** PJEVST03.ADRSID_VALUEDB **
      '* PJEVST03RowView.ADRSID_VALUEDB Get/Set
      <System.ComponentModel.DisplayName("ADRSID")> _
      Public Property ADRSID_VALUEDB() As String
        Get
          ' VALUEDB of ADRSID is displayed as ADRSID, matching the PJEVST03Row property of that
          ' name.
          Return MyBase.Get(CType(Me._container, PJEVST03View).ADRSID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          MyBase.Set(CType(Me._container, PJEVST03View).ADRSID_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Pairs the view with the underlying PJEVST03Row. PJEVST03View.NewRow builds row views
      ''' through this constructor.
      ''' </summary>
      Public Sub New(ByVal view As PJEVST03View, ByVal row As PJEVST03Table.PJEVST03Row)
        MyBase.New(view, row)
      End Sub
    End Class
  End Class

  ' PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View.ADRSFUNCTIONTable
  Partial Public Class PJEVST03View

    '*************************************************************************
    Public Class ADRSFUNCTIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Detail table under PJEVST03. PKEY is its own key, REFPKEY points back to PJEVST03.PKEY,
      ''' and the VALUE columns hold the data the view exposes.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor used only by Clone. It sets up the same eight columns but has no
      ''' parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSFUNCTION")

        '=== add columns ===

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        '=== initialize model table ===

        InitClass()
      End Sub

      '** CloneTable **
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PJEVST03View.ADRSFUNCTIONTable)
      End Function
      ''' <summary>
      ''' Constructor called from PJEVST03Table.CreateChildTables with the owning table as parent.
      ''' This table creates no further detail tables or relations.
      ''' </summary>
      Public Sub New(ByVal parentTable As PJEVST03View.PJEVST03Table)
        MyBase.New("ADRSFUNCTION", parentTable)

        '=== add columns ===

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        '=== initialize model table ===

        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight columns in declaration order. The order matches the constructor assignments
      ''' and must follow them.
      ''' </summary>
      Protected Sub AddColumns()
        '=== add columns ====

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub
      ''' <summary>
      ''' Fills the primary key with the row identifier. PJEVST03Row overwrites this with a GUID
      ''' when it creates a row for a missing ADRSFUNCTION entry.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Creates a typed ADRSFUNCTIONRow and passes it through InitRow, so the key is set before
        ' the caller gets the row.
        Return Me.InitRow(New ADRSFUNCTIONRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(PJEVST03View.ADRSFUNCTIONTable.ADRSFUNCTIONRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports Detail, the kind for tables reached from PJEVST03 through its relations.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.Detail
        End Get
      End Property
      '*************************************************************************

      Public Class ADRSFUNCTIONRow
        Inherits ObroFen.Data.ModelRow
        '** ADRSFUNCTION.PKEY **
        '* ADRSFUNCTIONRow.PKEY Get/Set
        Public Property PKEY() As String
          ' Property referring to tables column PKEY
          Get
            ' The accessors cast _container to ADRSFUNCTIONTable to reach the column fields. A row
            ' from any other table type makes the cast throw.
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).PKEYColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.REFPKEY **
        '* ADRSFUNCTIONRow.REFPKEY Get/Set
        Public Property REFPKEY() As String
          ' Property referring to tables column REFPKEY
          Get
            ' REFPKEY is the column that PJEVST03Row's index is built on and that the relation
            ' from PJEVST03.PKEY targets.
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).REFPKEYColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.IDX **
        '* ADRSFUNCTIONRow.IDX Get/Set
        Public Property IDX() As Integer
          ' Property referring to tables column IDX
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).IDXColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.VALUE **
        '* ADRSFUNCTIONRow.VALUE Get/Set
        Public Property VALUE() As String
          ' Property referring to tables column VALUE
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.VALUEFIC **
        '* ADRSFUNCTIONRow.VALUEFIC Get/Set
        Public Property VALUEFIC() As String
          ' Property referring to tables column VALUEFIC
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEFICColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.VALUEQMODE **
        '* ADRSFUNCTIONRow.VALUEQMODE Get/Set
        Public Property VALUEQMODE() As String
          ' Property referring to tables column VALUEQMODE
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.VALUEINFOCONDPARAM **
        '* ADRSFUNCTIONRow.VALUEINFOCONDPARAM Get/Set
        Public Property VALUEINFOCONDPARAM() As String
          ' Property referring to tables column VALUEINFOCONDPARAM
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '** ADRSFUNCTION.VALUEDB **
        '* ADRSFUNCTIONRow.VALUEDB Get/Set
        Public Property VALUEDB() As String
          ' Property referring to tables column VALUEDB
          Get
            ' VALUEDB is the stored value. PJEVST03Row.ADRSFUNCTION reads it and, when writing,
            ' changes it together with VALUE.
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSFUNCTIONTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Binds the row to its ADRSFUNCTIONTable, which the accessors above read through
        ''' _container.
        ''' </summary>
        Public Sub New(ByVal table As ADRSFUNCTIONTable)
          MyBase.New(table)
        End Sub 'New
      End Class

    End Class

  End Class

  ' PO7DataClassLibrary.BaseTypes.PI.PJEV.PJEVST03View.ADRSIDTable
  Partial Public Class PJEVST03View

    '*************************************************************************
    Public Class ADRSIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column layout identical to ADRSFUNCTIONTable. Only the table name ADRSID and the relation
      ''' PJEVST03_ADRSID set it apart.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless constructor reached only through Clone. It adds the eight columns and no
      ''' parent.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSID")

        '=== add columns ===

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        '=== initialize model table ===

        InitClass()
      End Sub

      '** CloneTable **
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PJEVST03View.ADRSIDTable)
      End Function
      ''' <summary>
      ''' Constructor used by PJEVST03Table.CreateChildTables. Its table name ADRSID is what the
      ''' relation and the row lookups find it by.
      ''' </summary>
      Public Sub New(ByVal parentTable As PJEVST03View.PJEVST03Table)
        MyBase.New("ADRSID", parentTable)

        '=== add columns ===

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
        Me.PKEYColumn.IsPKey = True
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()

        '=== initialize model table ===

        InitClass()
      End Sub
      ''' <summary>
      ''' Adds the eight columns in declaration order, after the constructor has assigned every
      ''' field.
      ''' </summary>
      Protected Sub AddColumns()
        '=== add columns ====

        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub
      ''' <summary>
      ''' Sets PKEY to the row identifier. PJEVST03Row.ADRSID_Row replaces it with a GUID for rows
      ''' it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Returns a new typed ADRSIDRow whose key InitRow has already filled.
        Return Me.InitRow(New ADRSIDRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(PJEVST03View.ADRSIDTable.ADRSIDRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports Detail, like ADRSFUNCTIONTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.Detail
        End Get
      End Property
      '*************************************************************************

      Public Class ADRSIDRow
        Inherits ObroFen.Data.ModelRow
        '** ADRSID.PKEY **
        '* ADRSIDRow.PKEY Get/Set
        Public Property PKEY() As String
          ' Property referring to tables column PKEY
          Get
            ' The getter and setter cast _container to ADRSIDTable to find the column. This holds
            ' for every accessor of this row.
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).PKEYColumn, value)
          End Set
        End Property
        '** ADRSID.REFPKEY **
        '* ADRSIDRow.REFPKEY Get/Set
        Public Property REFPKEY() As String
          ' Property referring to tables column REFPKEY
          Get
            ' REFPKEY is matched against PJEVST03.PKEY both by the relation and by the index in
            ' ADRSID_Row.
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).REFPKEYColumn, value)
          End Set
        End Property
        '** ADRSID.IDX **
        '* ADRSIDRow.IDX Get/Set
        Public Property IDX() As Integer
          ' Property referring to tables column IDX
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).IDXColumn, value)
          End Set
        End Property
        '** ADRSID.VALUE **
        '* ADRSIDRow.VALUE Get/Set
        Public Property VALUE() As String
          ' Property referring to tables column VALUE
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEColumn, value)
          End Set
        End Property
        '** ADRSID.VALUEFIC **
        '* ADRSIDRow.VALUEFIC Get/Set
        Public Property VALUEFIC() As String
          ' Property referring to tables column VALUEFIC
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEFICColumn, value)
          End Set
        End Property
        '** ADRSID.VALUEQMODE **
        '* ADRSIDRow.VALUEQMODE Get/Set
        Public Property VALUEQMODE() As String
          ' Property referring to tables column VALUEQMODE
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        '** ADRSID.VALUEINFOCONDPARAM **
        '* ADRSIDRow.VALUEINFOCONDPARAM Get/Set
        Public Property VALUEINFOCONDPARAM() As String
          ' Property referring to tables column VALUEINFOCONDPARAM
          Get
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        '** ADRSID.VALUEDB **
        '* ADRSIDRow.VALUEDB Get/Set
        Public Property VALUEDB() As String
          ' Property referring to tables column VALUEDB
          Get
            ' VALUEDB is written together with VALUE by PJEVST03Row.ADRSID, and only when the
            ' value changes.
            Return MyBase.Get(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.Set(CType(Me._container, PJEVST03View.ADRSIDTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Binds the row to its ADRSIDTable for the column lookups above.
        ''' </summary>
        Public Sub New(ByVal table As ADRSIDTable)
          MyBase.New(table)
        End Sub 'New
      End Class

    End Class

  End Class

End Namespace
