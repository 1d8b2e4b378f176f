' Builds a typed data model for HISTST01 history records and a flat view over them. HISTST01Table
' holds the record columns and, when built with a parent HIST table, creates two child tables
' (HISTST01ST01 and CHANGEDUSERID) and links each child's REFPKEY to this table's PKEY.
' HISTST01Row reads and writes its fields through the owning table's column objects, and it finds
' or creates child rows by looking up the REFPKEY index with its own PKEY. HISTST01View merges the
' HISTST01 columns and the CHANGEDUSERID columns into one column list with table-prefixed names,
' and it wraps each inner row in a HISTST01RowView whose properties go through those view columns.
' The view needs the tables registered under the keys "HISTST01" and "CHANGEDUSERID" before
' CreateColumns runs.
Namespace BaseTypes.PO.HIST

  Partial Public Class HISTST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' One view column per HISTST01 table column except PKEY, USERDATZUIDBER, USERDATAENIDBER,
    ''' REFPKEY and REFPKEYMAIN, which the view does not expose. Each field is named after its
    ''' source column with the "HISTST01_" prefix. Every field stays Nothing until CreateColumns
    ''' assigns it.
    ''' </summary>
    Protected _HISTST01_CHANGEDTIMESTAMPColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _HISTST01_DAYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_FOREIGNHISTST01PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_HISTST02PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _HISTST01_INTERNALKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_INVISIBLEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_MONTHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_ST01ACTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _HISTST01_ST01COMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_ST01LEVELColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _HISTST01_TIMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_WEEKColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _HISTST01_YEARColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' View columns drawn from the CHANGEDUSERID child table. All five of its value columns are
    ''' exposed; PKEY, REFPKEY and IDX are not.
    ''' </summary>
    Protected _CHANGEDUSERID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CHANGEDUSERID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CHANGEDUSERID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CHANGEDUSERID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _CHANGEDUSERID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Top-level view straight over a table, with no parent row. Every constructor passes the same
    ''' view name, "HIST_HISTST01", to the base class.
    ''' </summary>
    Public Sub New(mt As HISTST01Table)
      MyBase.New("HIST_HISTST01", mt)
    End Sub

    ''' <summary>
    ''' This overload and the next three serve views scoped to a parent row through a relation. They
    ''' match, one for one, the typed branches in HISTST01Table.CreateView, so a new parent row type
    ''' needs both a constructor here and a branch there.
    ''' </summary>
    Public Sub New(parentRow As HISTView.HISTRowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("HIST_HISTST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As HISTView.HISTTable.HISTRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New("HIST_HISTST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As HISTST01RowView, relation As ObroFen.Data.ModelRelation)
      MyBase.New("HIST_HISTST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As HISTST01Table.HISTST01Row, relation As ObroFen.Data.ModelRelation)
      MyBase.New("HIST_HISTST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the view's column list. Each ModelColumn(Of T, T) wraps one source table column under
    ''' a prefixed name. Its last argument repeats the default of that source column: Date.MinValue
    ''' for the timestamp, 0 for the integers and Nothing for the strings. The view adds the main
    ''' table's columns first, in alphabetical order of their source names, and then the user
    ''' columns. The properties below return these fields, so until this runs they return Nothing.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mainTable As HISTST01Table = _tables.Value("HISTST01")
      Dim userTable As CHANGEDUSERIDTable = _tables.Value("CHANGEDUSERID")
      _HISTST01_CHANGEDTIMESTAMPColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("HISTST01_CHANGEDTIMESTAMP", mainTable.CHANGEDTIMESTAMPColumn, Nothing, Date.MinValue)
      Columns.Add(_HISTST01_CHANGEDTIMESTAMPColumn)
      _HISTST01_DAYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_DAY", mainTable.DAYColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_DAYColumn)
      _HISTST01_FOREIGNHISTST01PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_FOREIGNHISTST01PKEY", mainTable.FOREIGNHISTST01PKEYColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_FOREIGNHISTST01PKEYColumn)
      _HISTST01_HISTST02PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_HISTST02PKEY", mainTable.HISTST02PKEYColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_HISTST02PKEYColumn)
      _HISTST01_IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("HISTST01_IDX", mainTable.IDXColumn, Nothing, 0)
      Columns.Add(_HISTST01_IDXColumn)
      _HISTST01_INTERNALKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_INTERNALKEY", mainTable.INTERNALKEYColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_INTERNALKEYColumn)
      _HISTST01_INVISIBLEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_INVISIBLE", mainTable.INVISIBLEColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_INVISIBLEColumn)
      _HISTST01_MONTHColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_MONTH", mainTable.MONTHColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_MONTHColumn)
      _HISTST01_ST01ACTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("HISTST01_ST01ACTION", mainTable.ST01ACTIONColumn, Nothing, 0)
      Columns.Add(_HISTST01_ST01ACTIONColumn)
      _HISTST01_ST01COMMENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_ST01COMMENT", mainTable.ST01COMMENTColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_ST01COMMENTColumn)
      _HISTST01_ST01LEVELColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("HISTST01_ST01LEVEL", mainTable.ST01LEVELColumn, Nothing, 0)
      Columns.Add(_HISTST01_ST01LEVELColumn)
      _HISTST01_TIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_TIME", mainTable.TIMEColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_TIMEColumn)
      _HISTST01_WEEKColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_WEEK", mainTable.WEEKColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_WEEKColumn)
      _HISTST01_YEARColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("HISTST01_YEAR", mainTable.YEARColumn, Nothing, Nothing)
      Columns.Add(_HISTST01_YEARColumn)
      ' The user columns read from userTable rather than mainTable. This is how one view row can
      ' show the user values next to the history fields.
      _CHANGEDUSERID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CHANGEDUSERID_VALUE", userTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_CHANGEDUSERID_VALUEColumn)
      _CHANGEDUSERID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CHANGEDUSERID_VALUEDB", userTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_CHANGEDUSERID_VALUEDBColumn)
      _CHANGEDUSERID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CHANGEDUSERID_VALUEFIC", userTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_CHANGEDUSERID_VALUEFICColumn)
      _CHANGEDUSERID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CHANGEDUSERID_VALUEINFOCONDPARAM", userTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_CHANGEDUSERID_VALUEINFOCONDPARAMColumn)
      _CHANGEDUSERID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CHANGEDUSERID_VALUEQMODE", userTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_CHANGEDUSERID_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the view columns. HISTST01RowView casts its container to
    ''' HISTST01View and reads these, so renaming one means changing the matching row view property
    ''' as well.
    ''' </summary>
    Public ReadOnly Property HISTST01_CHANGEDTIMESTAMPColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _HISTST01_CHANGEDTIMESTAMPColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_DAYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_DAYColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_FOREIGNHISTST01PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_FOREIGNHISTST01PKEYColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_HISTST02PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_HISTST02PKEYColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _HISTST01_IDXColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_INTERNALKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_INTERNALKEYColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_INVISIBLEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_INVISIBLEColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_MONTHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_MONTHColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_ST01ACTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _HISTST01_ST01ACTIONColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_ST01COMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_ST01COMMENTColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_ST01LEVELColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _HISTST01_ST01LEVELColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_TIMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_TIMEColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_WEEKColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_WEEKColumn
      End Get
    End Property
    Public ReadOnly Property HISTST01_YEARColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _HISTST01_YEARColumn
      End Get
    End Property
    Public ReadOnly Property CHANGEDUSERID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CHANGEDUSERID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property CHANGEDUSERID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CHANGEDUSERID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property CHANGEDUSERID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CHANGEDUSERID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property CHANGEDUSERID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CHANGEDUSERID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CHANGEDUSERID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CHANGEDUSERID_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in a HISTST01RowView with this view as its container. That container is
    ''' what the row view properties cast to HISTST01View; a row view built with another container
    ''' would fail those casts.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New HISTST01RowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must name the same class that NewRow creates, so that code asking for the row type and code
    ''' receiving rows agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(HISTST01RowView)
      End Get
    End Property

#Region " Class HISTST01Table "


    ''' <summary>
    ''' Model table for HISTST01 records. It owns the column objects that HISTST01Row uses and
    ''' builds its child tables and relations when it is given a parent.
    ''' </summary>
    Public Class HISTST01Table
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Used by Clone. It adds the columns but creates no child tables and no relations, unlike
      ''' the parent constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("HISTST01")
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As HISTView.HISTTable)
        MyBase.New("HISTST01", parentTable)
        AddColumns()
        CreateChildTables()

        ' Both relations pair this table's PKEY with the child's REFPKEY. The row accessors use
        ' the same pairing: they look up the REFPKEY index with Me.PKEY.
        CreateRelation("HISTST01_HISTST01ST01", [Columns].Column("PKEY"), Column("HISTST01ST01", "REFPKEY"), True)
        CreateRelation("HISTST01_CHANGEDUSERID", [Columns].Column("PKEY"), Column("CHANGEDUSERID", "REFPKEY"), True)

        InitClass()
      End Sub

      ''' <summary>
      ''' Starts from the protected parameterless constructor, so the new table has its columns but
      ''' none of the child tables or relations that the parent constructor creates. InitClone then
      ''' fills the copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New HISTST01Table())
      End Function

      ''' <summary>
      ''' Registers every column field with the table. Six string columns also get a "ColFunction"
      ''' extended property equal to their own name, set right after each Add.
      ''' CHANGEDUSERIDTable.AddColumns sets no such tags.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(ST01ACTIONColumn)
        Columns.Add(ST01COMMENTColumn)
        Columns.Add(HISTST02PKEYColumn)
        Columns.Add(INTERNALKEYColumn)
        Columns.Add(CHANGEDTIMESTAMPColumn)
        Columns.Add(FOREIGNHISTST01PKEYColumn)
        Columns.Add(ST01LEVELColumn)
        Columns.Add(DAYColumn)
        ' DAY, MONTH, YEAR, INVISIBLE, TIME and WEEK are the only columns tagged here. The tag
        ' value is the column name in capitals.
        DAYColumn.ExtendedProperties("ColFunction") = "DAY"
        Columns.Add(MONTHColumn)
        MONTHColumn.ExtendedProperties("ColFunction") = "MONTH"
        Columns.Add(YEARColumn)
        YEARColumn.ExtendedProperties("ColFunction") = "YEAR"
        Columns.Add(INVISIBLEColumn)
        INVISIBLEColumn.ExtendedProperties("ColFunction") = "INVISIBLE"
        Columns.Add(TIMEColumn)
        TIMEColumn.ExtendedProperties("ColFunction") = "TIME"
        Columns.Add(WEEKColumn)
        WEEKColumn.ExtendedProperties("ColFunction") = "WEEK"
      End Sub

      ''' <summary>
      ''' The locals are never used after construction. Each child table receives Me as its parent
      ''' through its constructor, and the name lookups in the parent constructor find them by the
      ''' names they pass to their base constructors. An override that skips either table breaks the
      ''' matching CreateRelation call.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim kc As New HISTST01ST01View.HISTST01ST01Table(Me)
        Dim cs As New CHANGEDUSERIDTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses a HISTST01View constructor by the runtime type of parentRow. Nothing gives an
      ''' unscoped view over this table. A HIST row or row view, or a HISTST01 row or row view,
      ''' gives a view scoped through parentRelation. Any other row type goes to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New HISTST01View(Me)
        ElseIf TypeOf (parentRow) Is HISTView.HISTRowView Then
          Return New HISTST01View(DirectCast(parentRow, HISTView.HISTRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is HISTView.HISTTable.HISTRow Then
          Return New HISTST01View(DirectCast(parentRow, HISTView.HISTTable.HISTRow), parentRelation)
        ElseIf TypeOf (parentRow) Is HISTST01RowView Then
          Return New HISTST01View(DirectCast(parentRow, HISTST01RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is HISTST01Row Then
          Return New HISTST01View(DirectCast(parentRow, HISTST01Row), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Gives every new row a primary key at creation, using the row's RowIdentifier, so a row is
      ''' never added without a PKEY value.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New HISTST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(HISTST01Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table's kind as the HISTST01 member of PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.HISTST01
        End Get
      End Property

#Region " Table Columns "
      ''' <summary>
      ''' PKEY is the only column flagged IsPKey, and InitRow writes to it through PrimaryKeyColumn.
      ''' The second constructor argument varies with the column type: Nothing for strings, 0 for
      ''' integers and Date.MinValue for the date. The view columns repeat these values.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      ''' <summary>
      ''' IDX receives the child's position when the HISTST01ST01 indexer creates rows. Example:
      ''' with two existing children, the first row it adds gets IDX 2.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly ST01ACTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ST01ACTION", 0)
      Public ReadOnly ST01COMMENTColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ST01COMMENT", Nothing)
      Public ReadOnly HISTST02PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("HISTST02PKEY", Nothing)
      Public ReadOnly INTERNALKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("INTERNALKEY", Nothing)
      ''' <summary>
      ''' The only Date column. Because Date is a value type, an unset timestamp reads as
      ''' Date.MinValue rather than Nothing.
      ''' </summary>
      Public ReadOnly CHANGEDTIMESTAMPColumn As ObroFen.Data.Generic.ModelColumn(Of Date) = New ObroFen.Data.Generic.ModelColumn(Of Date)("CHANGEDTIMESTAMP", Date.MinValue)
      Public ReadOnly FOREIGNHISTST01PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("FOREIGNHISTST01PKEY", Nothing)
      Public ReadOnly ST01LEVELColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ST01LEVEL", 0)
      ''' <summary>
      ''' These six string columns are the ones tagged with a "ColFunction" value in AddColumns.
      ''' </summary>
      Public ReadOnly DAYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("DAY", Nothing)
      Public ReadOnly MONTHColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("MONTH", Nothing)
      Public ReadOnly YEARColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("YEAR", Nothing)
      Public ReadOnly INVISIBLEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("INVISIBLE", Nothing)
      Public ReadOnly TIMEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("TIME", Nothing)
      Public ReadOnly WEEKColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("WEEK", Nothing)

#End Region

      ''' <summary>
      ''' Typed row for HISTST01Table. Each property casts _container to HISTST01Table and passes
      ''' that table's column object to the base Get or Set. A row whose container is not a
      ''' HISTST01Table therefore raises InvalidCastException on any property access.
      ''' </summary>
      Public Class HISTST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As HISTST01Table)
          MyBase.New(table)
        End Sub

#Region " Row Columns "
        ''' <summary>
        ''' InitRow fills this value when the row is created. Child lookups use it as the REFPKEY
        ''' key, so changing it after children exist separates them from this row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).PKEYColumn, value)
          End Set
        End Property
        Public Property USERDATZUIDBER As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property
        Public Property USERDATAENIDBER As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEYMAIN As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).REFPKEYMAINColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' An integer column, so an unset value reads as 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, HISTST01Table).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, HISTST01Table).IDXColumn, value)
          End Set
        End Property
        Public Property ST01ACTION As Integer
          Get
            Return Me.Get(CType(_container, HISTST01Table).ST01ACTIONColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, HISTST01Table).ST01ACTIONColumn, value)
          End Set
        End Property
        Public Property ST01COMMENT As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).ST01COMMENTColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).ST01COMMENTColumn, value)
          End Set
        End Property
        Public Property HISTST02PKEY As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).HISTST02PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).HISTST02PKEYColumn, value)
          End Set
        End Property
        Public Property INTERNALKEY As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).INTERNALKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).INTERNALKEYColumn, value)
          End Set
        End Property
        Public Property CHANGEDTIMESTAMP As Date
          Get
            Return Me.Get(CType(_container, HISTST01Table).CHANGEDTIMESTAMPColumn)
          End Get
          Set(value As Date)
            Me.Set(CType(_container, HISTST01Table).CHANGEDTIMESTAMPColumn, value)
          End Set
        End Property
        Public Property FOREIGNHISTST01PKEY As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).FOREIGNHISTST01PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).FOREIGNHISTST01PKEYColumn, value)
          End Set
        End Property
        Public Property ST01LEVEL As Integer
          Get
            Return Me.Get(CType(_container, HISTST01Table).ST01LEVELColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, HISTST01Table).ST01LEVELColumn, value)
          End Set
        End Property
        Public Property DAY As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).DAYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).DAYColumn, value)
          End Set
        End Property
        Public Property MONTH As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).MONTHColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).MONTHColumn, value)
          End Set
        End Property
        Public Property YEAR As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).YEARColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).YEARColumn, value)
          End Set
        End Property
        Public Property INVISIBLE As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).INVISIBLEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).INVISIBLEColumn, value)
          End Set
        End Property
        Public Property TIME As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).TIMEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).TIMEColumn, value)
          End Set
        End Property
        Public Property WEEK As String
          Get
            Return Me.Get(CType(_container, HISTST01Table).WEEKColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, HISTST01Table).WEEKColumn, value)
          End Set
        End Property

#End Region
#Region " private Child Row Definitions "
        ''' <summary>
        ''' Default indexer over this row's HISTST01ST01 children. It returns the child at rowIndex
        ''' among the rows whose REFPKEY equals Me.PKEY. If there are too few children and ensureRow
        ''' is True, it appends new children until that position exists; otherwise it returns
        ''' Nothing. Example: with 2 children, rowIndex 4 and ensureRow True, it adds rows with IDX
        ''' 2, 3 and 4 and returns the one with IDX 4. rowIndex is expected to be zero or more,
        ''' because a negative value passes the first test.
        ''' </summary>
        Default Public ReadOnly Property HISTST01ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row
          Get
            Dim result As HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row, ChildTableProperties As HISTST01ST01View.HISTST01ST01Table
            ' The name must equal the name the HISTST01ST01 child table was registered under,
            ' which the parent constructor also uses in CreateRelation.
            ChildTableProperties = GetSafeChildTableProperties("HISTST01ST01")
            Dim ci As ObroFen.Data.Collections.ModelRowCollection
            ' ci holds the index bucket for this row's PKEY: every child row whose REFPKEY equals
            ' it.
            ci = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(Me.PKEY)
            If ci.Count > rowIndex Then
              result = ci(rowIndex)
            ElseIf ensureRow Then
              ' The Until test rereads ci.Count after each AddRow. The loop therefore relies on
              ' each added row appearing in ci, and it ends once the count passes rowIndex.
              Do
                result = ChildTableProperties.NewRow
                ' The GUID in "N" format (32 hex digits, no hyphens) replaces whatever key NewRow
                ' gave the child.
                result.PKEY = System.Guid.NewGuid.ToString("N")
                result.REFPKEY = Me.PKEY
                ' IDX is set before AddRow, so it equals the number of children that already
                ' exist, which is the new row's zero-based position.
                result.IDX = ci.Count
                ChildTableProperties.AddRow(result)
              Loop Until ci.Count > rowIndex
            Else
              result = Nothing
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Same lookup as the indexer, but it never creates rows. It yields nothing when this row
        ''' has no children. The order is the one the index returns; IDX is not used to sort.
        ''' </summary>
        Public ReadOnly Property HISTST01ST01_Rows As IEnumerable(Of HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row)
          Get
            Dim ChildTableProperties As HISTST01ST01View.HISTST01ST01Table = GetSafeChildTableProperties("HISTST01ST01")
            Return ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of HISTST01ST01View.HISTST01ST01Table.HISTST01ST01Row)
          End Get
        End Property

#End Region
#Region " Navigation Child Properties "
        ''' <summary>
        ''' Get-or-create accessor for the CHANGEDUSERID child. Even a read adds a row when none
        ''' matches, so reading a row's user fields changes the table. If several rows match, only
        ''' the first is used.
        ''' </summary>
        Public ReadOnly Property CHANGEDUSERID_Row As CHANGEDUSERIDTable.CHANGEDUSERIDRow
          Get
            Dim result As CHANGEDUSERIDTable.CHANGEDUSERIDRow, ChildTableProperties As CHANGEDUSERIDTable
            ChildTableProperties = GetSafeChildTableProperties("CHANGEDUSERID")
            Dim ci As ObroFen.Data.Collections.ModelRowCollection
            ci = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(Me.PKEY)
            If ci.Count <> 0 Then
              result = ci(0)
            Else
              ' The created row gets a fresh GUID key and this row's PKEY as REFPKEY. Unlike the
              ' HISTST01ST01 indexer, it does not set IDX, so IDX keeps the column default of 0.
              result = ChildTableProperties.NewRow
              result.PKEY = System.Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              ChildTableProperties.AddRow(result)
            End If
            Return result
          End Get
        End Property

        ''' <summary>
        ''' Both the getter and the setter go through CHANGEDUSERID_Row, so either one can create
        ''' the child row. The setter writes only when Compare.String reports a difference. It then
        ''' stores the same value in VALUEDB and VALUE. Example: with VALUEDB "b", setting "a" makes
        ''' both VALUEDB and VALUE "a". Setting "a" again writes nothing, so a VALUE changed
        ''' elsewhere is kept.
        ''' </summary>
        Public Property CHANGEDUSERID As String
          Get
            Return CHANGEDUSERID_Row.VALUEDB
          End Get
          Set(value As String)
            With CHANGEDUSERID_Row
              If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which the CHANGEDUSERID setter keeps equal to VALUEDB whenever it writes.
        ''' Anything else that writes VALUE directly makes the two differ.
        ''' </summary>
        Public ReadOnly Property CHANGEDUSERID_DESC As String
          Get
            Return CHANGEDUSERID_Row.VALUE
          End Get
        End Property
#End Region

      End Class

    End Class


#End Region
#Region " Class CHANGEDUSERIDTable "


    ''' <summary>
    ''' Child table holding one set of user values per HISTST01 row, found through REFPKEY. It
    ''' creates no child tables and no relations of its own.
    ''' </summary>
    Public Class CHANGEDUSERIDTable
      Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Used by Clone; it adds columns only, the same as the parent constructor minus the parent
      ''' link.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CHANGEDUSERID")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from HISTST01Table.CreateChildTables. The name "CHANGEDUSERID" must match the key
      ''' used in HISTST01View.CreateColumns and in the parent's relation and child lookups.
      ''' </summary>
      Public Sub New(parentTable As HISTST01Table)
        MyBase.New("CHANGEDUSERID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CHANGEDUSERIDTable())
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
      End Sub


      ''' <summary>
      ''' Same rule as HISTST01Table.InitRow: each new row gets its RowIdentifier as its PKEY.
      ''' CHANGEDUSERID_Row then overwrites that key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns an unattached typed row; the caller must add it with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New CHANGEDUSERIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CHANGEDUSERIDRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table's kind as the CHANGEDUSERID member of PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.CHANGEDUSERID
        End Get
      End Property

#Region " Table Columns "
      ''' <summary>
      ''' Column definitions with the same defaults scheme as HISTST01Table: Nothing for strings and
      ''' 0 for IDX.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

      ''' <summary>
      ''' Typed row for CHANGEDUSERIDTable. Its properties cast _container to CHANGEDUSERIDTable, so
      ''' the row only works inside that table.
      ''' </summary>
      Public Class CHANGEDUSERIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As CHANGEDUSERIDTable)
          MyBase.New(table)
        End Sub

#Region " Row Columns "
        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, CHANGEDUSERIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Also written by HISTST01Row.CHANGEDUSERID whenever VALUEDB changes through that setter.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The value that HISTST01Row.CHANGEDUSERID reads and compares against before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, CHANGEDUSERIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, CHANGEDUSERIDTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region
      End Class

    End Class


#End Region
#Region " Class HISTST01RowView "


    Partial Public Class HISTST01RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Row view properties read and write through the prefixed columns of the HISTST01View
      ''' container. DisplayName removes the "HISTST01_" prefix, so bound displays show the source
      ''' column's name. Each property casts _container to HISTST01View, so these rows must come
      ''' from HISTST01View.NewRow.
      ''' </summary>
      <System.ComponentModel.DisplayName("CHANGEDTIMESTAMP")> _
      Public Property [HISTST01_CHANGEDTIMESTAMP] As Date
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_CHANGEDTIMESTAMPColumn)
        End Get
        Set(value As Date)
          [Set](CType(_container, HISTST01View).HISTST01_CHANGEDTIMESTAMPColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("DAY")> _
      Public Property [HISTST01_DAY] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_DAYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_DAYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("FOREIGNHISTST01PKEY")> _
      Public Property [HISTST01_FOREIGNHISTST01PKEY] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_FOREIGNHISTST01PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_FOREIGNHISTST01PKEYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("HISTST02PKEY")> _
      Public Property [HISTST01_HISTST02PKEY] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_HISTST02PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_HISTST02PKEYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("IDX")> _
      Public Property [HISTST01_IDX] As Integer
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, HISTST01View).HISTST01_IDXColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTERNALKEY")> _
      Public Property [HISTST01_INTERNALKEY] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_INTERNALKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_INTERNALKEYColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INVISIBLE")> _
      Public Property [HISTST01_INVISIBLE] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_INVISIBLEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_INVISIBLEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("MONTH")> _
      Public Property [HISTST01_MONTH] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_MONTHColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_MONTHColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ST01ACTION")> _
      Public Property [HISTST01_ST01ACTION] As Integer
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_ST01ACTIONColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, HISTST01View).HISTST01_ST01ACTIONColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ST01COMMENT")> _
      Public Property [HISTST01_ST01COMMENT] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_ST01COMMENTColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_ST01COMMENTColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("ST01LEVEL")> _
      Public Property [HISTST01_ST01LEVEL] As Integer
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_ST01LEVELColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, HISTST01View).HISTST01_ST01LEVELColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("TIME")> _
      Public Property [HISTST01_TIME] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_TIMEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_TIMEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("WEEK")> _
      Public Property [HISTST01_WEEK] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_WEEKColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_WEEKColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("YEAR")> _
      Public Property [HISTST01_YEAR] As String
        Get
          Return [Get](CType(_container, HISTST01View).HISTST01_YEARColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).HISTST01_YEARColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property's display name is "CHANGEDUSERID_DESC", not its own name. It matches
      ''' HISTST01Row.CHANGEDUSERID_DESC, which also returns VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("CHANGEDUSERID_DESC")> _
      Public Property [CHANGEDUSERID_VALUE] As String
        Get
          Return [Get](CType(_container, HISTST01View).CHANGEDUSERID_VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).CHANGEDUSERID_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB appears under the plain name "CHANGEDUSERID", which matches
      ''' HISTST01Row.CHANGEDUSERID, the property that reads and sets VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("CHANGEDUSERID")> _
      Public Property [CHANGEDUSERID_VALUEDB] As String
        Get
          Return [Get](CType(_container, HISTST01View).CHANGEDUSERID_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).CHANGEDUSERID_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The remaining user columns keep their full prefixed names as display names.
      ''' </summary>
      <System.ComponentModel.DisplayName("CHANGEDUSERID_VALUEFIC")> _
      Public Property [CHANGEDUSERID_VALUEFIC] As String
        Get
          Return [Get](CType(_container, HISTST01View).CHANGEDUSERID_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).CHANGEDUSERID_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CHANGEDUSERID_VALUEINFOCONDPARAM")> _
      Public Property [CHANGEDUSERID_VALUEINFOCONDPARAM] As String
        Get
          Return [Get](CType(_container, HISTST01View).CHANGEDUSERID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).CHANGEDUSERID_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CHANGEDUSERID_VALUEQMODE")> _
      Public Property [CHANGEDUSERID_VALUEQMODE] As String
        Get
          Return [Get](CType(_container, HISTST01View).CHANGEDUSERID_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, HISTST01View).CHANGEDUSERID_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class


#End Region

  End Class

End Namespace
