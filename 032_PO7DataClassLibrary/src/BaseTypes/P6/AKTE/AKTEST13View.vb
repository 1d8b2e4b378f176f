' Presents each AKTEST13 row together with values from its two child tables, BTRID and BTRWSL, as
' one flat set of typed view columns. AKTEST13Table owns both child tables, links their REFPKEY
' columns to its own PKEY through relations, and picks the matching view constructor for whatever
' kind of parent row it is given. Each AKTEST13Row reaches its BTRID and BTRWSL child through a
' get-or-create lookup on REFPKEY, so merely reading those values can add child rows.
' AKTEST13View.CreateColumns maps columns of all three tables into prefixed view columns, which
' AKTEST13RowView exposes as properties.
Imports System
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.AKTE

  ''' <summary>
  ''' View named "AKTE_AKTEST13" over AKTEST13Table; every constructor passes that same name to the
  ''' base and differs only in how the parent is supplied.
  ''' </summary>
  Public Class AKTEST13View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Assigned only in CreateColumns, so until it runs these fields are Nothing, and so are the
    ''' read-only properties that return them. Two come from the main table and five from each child
    ''' table, in the same order as the child tables' VALUE-style columns.
    ''' </summary>
    Protected _AKTEST13_BTRBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    Protected _AKTEST13_BTRDTColumn As ModelColumn(Of Date, Date)
    Protected _BTRID_VALUEColumn As ModelColumn(Of String, String)
    Protected _BTRID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BTRID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BTRID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BTRID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BTRWSL_VALUEColumn As ModelColumn(Of String, String)
    Protected _BTRWSL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BTRWSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BTRWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BTRWSL_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Builds the view directly over a table; AKTEST13Table.CreateView uses this overload when it
    ''' gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST13Table)
      MyBase.New("AKTE_AKTEST13", mt)
    End Sub


    ''' <summary>
    ''' The four parent-row overloads let CreateView pass either a row view or a raw table row, from
    ''' AKTE or from AKTEST13 itself, together with the relation that leads to this view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST13", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST13", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST13RowView, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST13", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST13Table.AKTEST13Row, ByVal relation As ModelRelation)
      MyBase.New("AKTE_AKTEST13", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Fetches AKTEST13, BTRID and BTRWSL from _tables under the names their constructors pass to
    ''' the base, then wraps one source column in each view column. Each view column is named after
    ''' its source table, an underscore and the source column, e.g. VALUEDB of BTRID becomes
    ''' BTRID_VALUEDB, which is the column AKTEST13RowView reads and writes through.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim mainTable As AKTEST13Table = _tables("AKTEST13")
      Dim btrTable As AKTEST13View.BTRIDTable = _tables("BTRID")
      Dim wslTable As AKTEST13View.BTRWSLTable = _tables("BTRWSL")
      ' The two main-table columns get Decimal.Zero and Date.MinValue as their last argument,
      ' while the string columns get Nothing; Date.MinValue is also the value Nothing takes for
      ' the Date-typed BTRDT column of the table.
      _AKTEST13_BTRBETRAGColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST13_BTRBETRAG", mainTable.BTRBETRAGColumn, Nothing, Decimal.Zero)
      Columns.Add(_AKTEST13_BTRBETRAGColumn)
      _AKTEST13_BTRDTColumn = New ModelColumn(Of Date, Date)("AKTEST13_BTRDT", mainTable.BTRDTColumn, Nothing, Date.MinValue)
      Columns.Add(_AKTEST13_BTRDTColumn)
      ' Each child table contributes the same five columns (VALUE, VALUEFIC, VALUEQMODE,
      ' VALUEINFOCONDPARAM, VALUEDB); the key columns PKEY, REFPKEY, REFPKEYMAIN and IDX of any
      ' table are not brought into the view.
      _BTRID_VALUEColumn = New ModelColumn(Of String, String)("BTRID_VALUE", btrTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BTRID_VALUEColumn)
      _BTRID_VALUEFICColumn = New ModelColumn(Of String, String)("BTRID_VALUEFIC", btrTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BTRID_VALUEFICColumn)
      _BTRID_VALUEQMODEColumn = New ModelColumn(Of String, String)("BTRID_VALUEQMODE", btrTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BTRID_VALUEQMODEColumn)
      _BTRID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BTRID_VALUEINFOCONDPARAM", btrTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BTRID_VALUEINFOCONDPARAMColumn)
      _BTRID_VALUEDBColumn = New ModelColumn(Of String, String)("BTRID_VALUEDB", btrTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BTRID_VALUEDBColumn)
      ' The BTRWSL block mirrors BTRID with wslTable as the source; a column added to a child
      ' table needs a field above, a pair of lines here, a getter and an AKTEST13RowView property
      ' before it shows in the view.
      _BTRWSL_VALUEColumn = New ModelColumn(Of String, String)("BTRWSL_VALUE", wslTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BTRWSL_VALUEColumn)
      _BTRWSL_VALUEFICColumn = New ModelColumn(Of String, String)("BTRWSL_VALUEFIC", wslTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BTRWSL_VALUEFICColumn)
      _BTRWSL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BTRWSL_VALUEQMODE", wslTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BTRWSL_VALUEQMODEColumn)
      _BTRWSL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BTRWSL_VALUEINFOCONDPARAM", wslTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BTRWSL_VALUEINFOCONDPARAMColumn)
      _BTRWSL_VALUEDBColumn = New ModelColumn(Of String, String)("BTRWSL_VALUEDB", wslTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BTRWSL_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' AKTEST13RowView reads its columns through these getters, so they only return a column after
    ''' CreateColumns has filled the fields.
    ''' </summary>
    Public ReadOnly Property AKTEST13_BTRBETRAGColumn As ModelColumn(Of Decimal, Decimal)
      Get
        Return _AKTEST13_BTRBETRAGColumn
      End Get
    End Property
    Public ReadOnly Property AKTEST13_BTRDTColumn As ModelColumn(Of Date, Date)
      Get
        Return _AKTEST13_BTRDTColumn
      End Get
    End Property
    Public ReadOnly Property BTRID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BTRID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BTRID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BTRID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BTRID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BTRID_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BTRID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BTRID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BTRID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BTRID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property BTRWSL_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BTRWSL_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BTRWSL_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BTRWSL_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BTRWSL_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BTRWSL_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BTRWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BTRWSL_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BTRWSL_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BTRWSL_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps each inner row in an AKTEST13RowView; CType throws InvalidCastException if the inner
    ''' row is not an AKTEST13Row, so this view only works over rows made by AKTEST13Table.NewRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New AKTE.AKTEST13View.AKTEST13RowView(Me, CType(innerRow, AKTEST13Table.AKTEST13Row))
    End Function
    ''' <summary>
    ''' Must name the same class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(AKTEST13RowView)
      End Get
    End Property
#Region "AKTEST13Tabelle"


    ''' <summary>
    ''' Holds the AKTEST13 rows and owns the BTRID and BTRWSL child tables, whose rows point back to
    ''' a row here by storing its PKEY in REFPKEY.
    ''' </summary>
    Public Class AKTEST13Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column objects are per-instance ReadOnly fields, initialized before the constructor body
      ''' reaches AddColumns; PKEY is the only one flagged IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly BTRBETRAGColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("BTRBETRAG", 0D)
      ''' <summary>
      ''' Nothing for a Date is Date.MinValue, the same value given to the view's AKTEST13_BTRDT
      ''' column.
      ''' </summary>
      Public ReadOnly BTRDTColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("BTRDT", Nothing)

      ''' <summary>
      ''' Parent-less constructor used by Clone: it adds the columns but creates no child tables and
      ''' no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST13")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters: the columns must be registered before Columns.Column("PKEY") is looked up,
      ''' and CreateChildTables must run before CreateRelation, which finds the BTRID and BTRWSL
      ''' REFPKEY columns by table name through Me.Column. InitClass comes last in both
      ''' constructors.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST13", parentTable)
        AddColumns()
        CreateChildTables()
        ' Links this table's PKEY to REFPKEY of each child; BTRID_Row and BTRWSL_Row look children
        ' up by that same REFPKEY value.
        CreateRelation("AKTEST13_BTRID", Columns.Column("PKEY"), Me.Column("BTRID", "REFPKEY"), True)
        CreateRelation("AKTEST13_BTRWSL", Columns.Column("PKEY"), Me.Column("BTRWSL", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones start from the parent-less constructor, so only columns come from construction and
      ''' everything else is left to InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST13Table())
      End Function

      ''' <summary>
      ''' Both constructors call this first, before anything looks a column up by name.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(BTRBETRAGColumn)
        Columns.Add(BTRDTColumn)
      End Sub

      ''' <summary>
      ''' Each child table is constructed with Me as parent and kept in no field; later code reaches
      ''' them only by the names "BTRID" and "BTRWSL". Because this is Overridable, a subclass
      ''' replacing it must still create tables under those names for the constructor's relations to
      ''' resolve.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim btrTable As BTRIDTable = New BTRIDTable(Me)
        Dim wslTable As BTRWSLTable = New BTRWSLTable(Me)
      End Sub

      ''' <summary>
      ''' Chooses the view constructor by the runtime type of parentRow: Nothing yields a view over
      ''' this table and ignores parentRelation, the four known row types (AKTE row view or row,
      ''' AKTEST13 row view or row) go to the matching overload, and any other type falls through to
      ''' the base implementation. The checks run in the order written and the first match wins.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New AKTEST13View(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New AKTEST13View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New AKTEST13View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEST13View.AKTEST13RowView Then
          Return New AKTEST13View(CType(parentRow, AKTEST13View.AKTEST13RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEST13Table.AKTEST13Row Then
          Return New AKTEST13View(CType(parentRow, AKTEST13Table.AKTEST13Row), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Seeds the primary key with the row's RowIdentifier, so a fresh row has a PKEY before any
      ''' caller sets one.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row made here passes through InitRow, so it already carries a PKEY when returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST13Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTEST13Row)
        End Get
      End Property

      ''' <summary>
      ''' The main table reports tableWVPosition, while both child tables report tableVGPosition.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.tableWVPosition
        End Get
      End Property
      ''' <summary>
      ''' Typed accessors over AKTEST13Table columns; each casts _container to AKTEST13Table, so a
      ''' row held by another table type throws InvalidCastException.
      ''' </summary>
      Public Class AKTEST13Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As AKTEST13Table)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Children are found by REFPKEY equal to this value, so changing PKEY after children exist
        ''' makes BTRID_Row and BTRWSL_Row miss them and create new ones.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, AKTEST13Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, AKTEST13Table).PKEYColumn), value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, AKTEST13Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, AKTEST13Table).REFPKEYColumn), value)
          End Set
        End Property
        Public Property REFPKEYMAIN() As String
          Get
            Return [Get](CType(_container, AKTEST13Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, AKTEST13Table).REFPKEYMAINColumn), value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, AKTEST13Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((CType(_container, AKTEST13Table).IDXColumn), value)
          End Set
        End Property
        Public Property BTRBETRAG() As Decimal
          Get
            Return [Get](CType(_container, AKTEST13Table).BTRBETRAGColumn)
          End Get
          Set(ByVal value As Decimal)
            [Set]((CType(_container, AKTEST13Table).BTRBETRAGColumn), value)
          End Set
        End Property
        Public Property BTRDT() As Date
          Get
            Return [Get](CType(_container, AKTEST13Table).BTRDTColumn)
          End Get
          Set(ByVal value As Date)
            [Set]((CType(_container, AKTEST13Table).BTRDTColumn), value)
          End Set
        End Property
        ''' <summary>
        ''' Get-or-create for the BTRID child: it looks up BTRID rows whose REFPKEY equals this
        ''' row's PKEY through the REFPKEY index and returns the first; further matches are ignored.
        ''' With no match it adds a new child and returns it, so a plain read can change the child
        ''' table. Example: PKEY "A1" with no BTRID row, the first read adds a row with REFPKEY
        ''' "A1", the second read finds and returns that same row.
        ''' </summary>
        Public ReadOnly Property BTRID_Row As BTRIDTable.BTRIDRow
          Get
            Dim rsTable As BTRIDTable = CType(GetSafeChildTableProperties("BTRID"), BTRIDTable)
            Dim res As ObroFen.Data.Collections.ModelRowCollection = rsTable.IndexContainer.GetIndex(rsTable.REFPKEYColumn).Rows(PKEY)
            ' Count is an Integer used as a condition: any non-zero count is True, while zero is
            ' False and leads to creating a row.
            If res.Count Then Return CType(res(0), BTRIDTable.BTRIDRow)
            Dim ndoc As BTRIDTable.BTRIDRow = CType(rsTable.NewRow, BTRIDTable.BTRIDRow)
            ' Replaces the RowIdentifier that the child table's InitRow put into PKEY with a new
            ' GUID in "N" format, 32 hex digits without hyphens.
            ndoc.PKEY = Guid.NewGuid().ToString("N")
            ' REFPKEY ties the new row to this parent; it is the value the index lookup above
            ' matches on later reads.
            ndoc.REFPKEY = PKEY
            rsTable.AddRow(ndoc)
            Return ndoc
          End Get
        End Property
        ''' <summary>
        ''' Both the getter and the setter go through BTRID_Row, so either can create the child row.
        ''' The getter returns VALUEDB; the setter writes the new value into both VALUEDB and VALUE,
        ''' so BTRID_DESC then returns the same text until VALUE is changed elsewhere.
        ''' </summary>
        Public Property BTRID() As String
          Get
            Return BTRID_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates BTRID_Row once, so the lookup or creation happens a single time per
            ' assignment and both writes hit the same row.
            With BTRID_Row
              ' Writes only when Compare.String reports a difference, so assigning the current
              ' value leaves both columns untouched. Example: VALUEDB "X", assigning "Y" gives
              ' VALUEDB "Y" and VALUE "Y"; assigning "Y" again writes nothing.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE, which the BTRID setter keeps equal to VALUEDB; the view
        ''' exposes the same column as BTRID_VALUE under the display name BTRID_DESC.
        ''' </summary>
        Public ReadOnly Property BTRID_DESC() As String
          Get
            Return BTRID_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same get-or-create as BTRID_Row against the BTRWSL child table, with the same side
        ''' effect of adding a row when none matches PKEY.
        ''' </summary>
        Public ReadOnly Property BTRWSL_Row As BTRWSLTable.BTRWSLRow
          Get
            Dim rsTable As BTRWSLTable = CType(GetSafeChildTableProperties("BTRWSL"), BTRWSLTable)
            Dim res As ObroFen.Data.Collections.ModelRowCollection = rsTable.IndexContainer.GetIndex(rsTable.REFPKEYColumn).Rows(PKEY)
            If res.Count Then Return CType(res(0), BTRWSLTable.BTRWSLRow)
            Dim ndoc As BTRWSLTable.BTRWSLRow = CType(rsTable.NewRow, BTRWSLTable.BTRWSLRow)
            ndoc.PKEY = Guid.NewGuid().ToString("N")
            ndoc.REFPKEY = PKEY
            rsTable.AddRow(ndoc)
            Return ndoc
          End Get
        End Property
        ''' <summary>
        ''' Mirrors BTRID: reads VALUEDB and writes VALUEDB and VALUE together, only when the value
        ''' differs.
        ''' </summary>
        Public Property BTRWSL() As String
          Get
            Return BTRWSL_Row.VALUEDB
          End Get
          Set(value As String)
            With BTRWSL_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the BTRWSL child's VALUE, creating the child on demand like the other accessors.
        ''' </summary>
        Public ReadOnly Property BTRWSL_DESC() As String
          Get
            Return BTRWSL_Row.VALUE
          End Get
        End Property


      End Class
    End Class

#End Region

#Region "BTRIDTabelle"


    ''' <summary>
    ''' Child table of AKTEST13 linked through REFPKEY; AKTEST13Row.BTRID_Row reads only the first
    ''' row matching a parent's PKEY.
    ''' </summary>
    Public Class BTRIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parent-less constructor, used in this file only by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BTRID")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from AKTEST13Table.CreateChildTables with the owning table as parent; the relation
      ''' to it is created by the parent, not here.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST13Table)
        MyBase.New("BTRID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BTRIDTable())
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
      ''' Puts RowIdentifier into PKEY; rows created through AKTEST13Row.BTRID_Row then get a GUID
      ''' in its place.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BTRIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BTRIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.tableVGPosition
        End Get
      End Property
      ''' <summary>
      ''' Typed accessors over BTRIDTable columns; _container must be a BTRIDTable or the cast
      ''' throws InvalidCastException.
      ''' </summary>
      Public Class BTRIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BTRIDTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, BTRIDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).PKEYColumn), value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, BTRIDTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).REFPKEYColumn), value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, BTRIDTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((CType(_container, BTRIDTable).IDXColumn), value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, BTRIDTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).VALUEColumn), value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, BTRIDTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).VALUEFICColumn), value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, BTRIDTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).VALUEQMODEColumn), value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, BTRIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).VALUEINFOCONDPARAMColumn), value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, BTRIDTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRIDTable).VALUEDBColumn), value)
          End Set
        End Property
      End Class
    End Class

#End Region

#Region "BTRWSLTabelle"


    ''' <summary>
    ''' Same layout and behaviour as BTRIDTable under the name "BTRWSL"; AKTEST13Row.BTRWSL_Row
    ''' reads and creates its rows.
    ''' </summary>
    Public Class BTRWSLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

      Protected Sub New()
        MyBase.New("BTRWSL")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from AKTEST13Table.CreateChildTables; the parent builds the AKTEST13_BTRWSL
      ''' relation to this table.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEST13Table)
        MyBase.New("BTRWSL", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BTRWSLTable())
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
      ''' Same PKEY seeding as the other tables; BTRWSL_Row replaces it with a GUID for rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BTRWSLRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BTRWSLRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.tableVGPosition
        End Get
      End Property
      ''' <summary>
      ''' Accessors cast _container to BTRWSLTable; a row held by another table type throws
      ''' InvalidCastException.
      ''' </summary>
      Public Class BTRWSLRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BTRWSLTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).PKEYColumn), value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).REFPKEYColumn), value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return [Get](CType(_container, BTRWSLTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set]((CType(_container, BTRWSLTable).IDXColumn), value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).VALUEColumn), value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).VALUEFICColumn), value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).VALUEQMODEColumn), value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).VALUEINFOCONDPARAMColumn), value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return [Get](CType(_container, BTRWSLTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set]((CType(_container, BTRWSLTable).VALUEDBColumn), value)
          End Set
        End Property
      End Class
    End Class

#End Region

    Partial Public Class AKTEST13RowView
      Inherits ModelRowView

      ''' <summary>
      ''' Each row view property reads and writes through a view column of AKTEST13View, so values
      ''' land in the mapped source column. The display names drop the AKTEST13 prefix for the two
      ''' main-table values.
      ''' </summary>
      <DisplayName("BTRBETRAG")>
      Public Property AKTEST13_BTRBETRAG As Decimal
        Get
          Return [Get](CType(_container, AKTEST13View).AKTEST13_BTRBETRAGColumn)
        End Get
        Set(ByVal value As Decimal)
          [Set]((CType(_container, AKTEST13View).AKTEST13_BTRBETRAGColumn), value)
        End Set
      End Property
      <DisplayName("BTRDT")>
      Public Property AKTEST13_BTRDT As Date
        Get
          Return [Get](CType(_container, AKTEST13View).AKTEST13_BTRDTColumn)
        End Get
        Set(ByVal value As Date)
          [Set]((CType(_container, AKTEST13View).AKTEST13_BTRDTColumn), value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as BTRID_DESC because this is the VALUE column, which AKTEST13Row exposes as
      ''' BTRID_DESC.
      ''' </summary>
      <DisplayName("BTRID_DESC")>
      Public Property BTRID_VALUE As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRID_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRID_VALUEColumn), value)
        End Set
      End Property
      <DisplayName("BTRID_VALUEFIC")>
      Public Property BTRID_VALUEFIC As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRID_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRID_VALUEFICColumn), value)
        End Set
      End Property
      <DisplayName("BTRID_VALUEQMODE")>
      Public Property BTRID_VALUEQMODE As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRID_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRID_VALUEQMODEColumn), value)
        End Set
      End Property
      <DisplayName("BTRID_VALUEINFOCONDPARAM")>
      Public Property BTRID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRID_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRID_VALUEINFOCONDPARAMColumn), value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as BTRID because VALUEDB is what AKTEST13Row.BTRID reads; this setter writes only
      ''' through BTRID_VALUEDBColumn and does not itself touch BTRID_VALUE, unlike
      ''' AKTEST13Row.BTRID, which sets VALUE as well.
      ''' </summary>
      <DisplayName("BTRID")>
      Public Property BTRID_VALUEDB As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRID_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRID_VALUEDBColumn), value)
        End Set
      End Property
      ''' <summary>
      ''' Display name BTRWSL_DESC, matching AKTEST13Row.BTRWSL_DESC, which returns the same VALUE
      ''' column.
      ''' </summary>
      <DisplayName("BTRWSL_DESC")>
      Public Property BTRWSL_VALUE As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRWSL_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRWSL_VALUEColumn), value)
        End Set
      End Property
      <DisplayName("BTRWSL_VALUEFIC")>
      Public Property BTRWSL_VALUEFIC As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRWSL_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRWSL_VALUEFICColumn), value)
        End Set
      End Property
      <DisplayName("BTRWSL_VALUEQMODE")>
      Public Property BTRWSL_VALUEQMODE As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRWSL_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRWSL_VALUEQMODEColumn), value)
        End Set
      End Property
      <DisplayName("BTRWSL_VALUEINFOCONDPARAM")>
      Public Property BTRWSL_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRWSL_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRWSL_VALUEINFOCONDPARAMColumn), value)
        End Set
      End Property
      ''' <summary>
      ''' Display name BTRWSL, matching AKTEST13Row.BTRWSL over VALUEDB; this setter writes only
      ''' through BTRWSL_VALUEDBColumn and leaves BTRWSL_VALUE as it is.
      ''' </summary>
      <DisplayName("BTRWSL")>
      Public Property BTRWSL_VALUEDB As String
        Get
          Return [Get](CType(_container, AKTEST13View).BTRWSL_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set]((CType(_container, AKTEST13View).BTRWSL_VALUEDBColumn), value)
        End Set
      End Property
    End Class

  End Class
End Namespace
