' Builds one flat view over an AKTEST06 table and its three child tables, ADRS1, ADRS2 and
' BEZIEHUNG, so that each AKTEST06 row shows up as a single row that carries its own DATUM plus
' the value columns of its children. AKTEST06Table is created under an AKTE table. It adds its
' five columns, builds the three child tables with itself as parent, and links each child's
' REFPKEY column to its own PKEY column. CreateView picks the AKTEST06View constructor that
' matches the type of the parent row it is given. The view's CreateColumns looks up the four
' tables by name and wraps one of their columns in each view column. NewRow and AKTEST06RowView
' then read and write those values through the view columns. On the table row itself, the
' ADRS1_Row, ADRS2_Row and BEZIEHUNG_Row getters find the child row whose REFPKEY equals this
' row's PKEY, and add one if none exists, so even a read can add rows to a child table.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
#Disable Warning IDE1006 ' Naming Styles
  Partial Public Class AKTEST06View
#Enable Warning IDE1006 ' Naming Styles
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View columns, one per mapped table column. They stay Nothing until CreateColumns assigns
    ''' them, so the matching public properties and the row view accessors only work after the base
    ''' class has run CreateColumns. The fields are Protected, so a partial or derived part can read
    ''' them without going through the properties.
    ''' </summary>
    Protected _AKTEST06_DATUMColumn As ModelColumn(Of DateTime, DateTime)
    Protected _ADRS1_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRS1_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRS1_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRS1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRS1_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ADRS1_VALUE1Column As ModelColumn(Of String, String)
    Protected _ADRS1_VALUE2Column As ModelColumn(Of String, String)
    Protected _ADRS2_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRS2_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRS2_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADRS2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRS2_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ADRS2_VALUE1Column As ModelColumn(Of String, String)
    Protected _ADRS2_VALUE2Column As ModelColumn(Of String, String)
    Protected _BEZIEHUNG_VALUEColumn As ModelColumn(Of String, String)
    Protected _BEZIEHUNG_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BEZIEHUNG_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BEZIEHUNG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BEZIEHUNG_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Root constructor, used by CreateView when no parent row is given. All five constructors pass
    ''' the same view name "AKTE_AKTEST06" and differ only in what they hand to the base class as
    ''' the parent.
    ''' </summary>
    Public Sub New(mt As AKTEST06Table)
      MyBase.New("AKTE_AKTEST06", mt)
    End Sub

    ''' <summary>
    ''' Variant for a view nested under an AKTE row view. The relation argument is passed through
    ''' unchanged, so the caller decides which relation links the parent to this view.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Variant for a view nested under a plain AKTE table row rather than a row view. CreateView
    ''' reaches it when parentRow is an AKTERow.
    ''' </summary>
    Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Variant for a view nested under a row view of this same type, as selected in
    ''' AKTEST06Table.CreateView.
    ''' </summary>
    Public Sub New(parentRow As AKTEST06RowView, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Variant for a view nested under a plain AKTEST06Row, the last typed case that CreateView
    ''' checks before it falls back to the base implementation.
    ''' </summary>
    Public Sub New(parentRow As AKTEST06Table.AKTEST06Row, relation As ModelRelation)
      MyBase.New("AKTE_AKTEST06", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Assigns every view column field and adds it to Columns. Each column wraps a column of one of
    ''' the four tables, which it fetches from _tables by the names "AKTEST06", "ADRS1", "ADRS2" and
    ''' "BEZIEHUNG". Each name must resolve to a table of the cast type, or the CType fails before
    ''' any column is built. Only value columns are mapped. No PKEY, REFPKEY, REFPKEYMAIN or IDX
    ''' column of any table shows up in the view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim aktest06Tab As AKTEST06Table = CType(_tables.Value("AKTEST06"), AKTEST06Table)
      Dim adrs1Tab As ADRS1Table = CType(_tables.Value("ADRS1"), ADRS1Table)
      Dim adrs2Tab As ADRS2Table = CType(_tables.Value("ADRS2"), ADRS2Table)
      Dim beziehungTab As BEZIEHUNGTable = CType(_tables.Value("BEZIEHUNG"), BEZIEHUNGTable)

      ' The last argument, DateTime.MinValue, is the same value that DATUMColumn was created with
      ' in AKTEST06Table. The string columns below likewise pass Nothing, which matches the
      ' Nothing given to every string column in the child tables.
      _AKTEST06_DATUMColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST06_DATUM", aktest06Tab.DATUMColumn, Nothing, DateTime.MinValue)
      ' Each column is added right after it is built, in the same order as the field declarations
      ' above and the AKTEST06RowView properties below. Keep the three lists aligned when you add
      ' or remove a column.
      Columns.Add(_AKTEST06_DATUMColumn)
      ' The ADRS1 block maps all seven ADRS1 value columns: VALUE, VALUEFIC, VALUEQMODE,
      ' VALUEINFOCONDPARAM, VALUEDB, VALUE1 and VALUE2. The ADRS2 block that follows mirrors it
      ' column for column against adrs2Tab.
      _ADRS1_VALUEColumn = New ModelColumn(Of String, String)("ADRS1_VALUE", adrs1Tab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUEColumn)
      _ADRS1_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS1_VALUEFIC", adrs1Tab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUEFICColumn)
      _ADRS1_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS1_VALUEQMODE", adrs1Tab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUEQMODEColumn)
      _ADRS1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRS1_VALUEINFOCONDPARAM", adrs1Tab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUEINFOCONDPARAMColumn)
      _ADRS1_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS1_VALUEDB", adrs1Tab.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUEDBColumn)
      _ADRS1_VALUE1Column = New ModelColumn(Of String, String)("ADRS1_VALUE1", adrs1Tab.VALUE1Column, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUE1Column)
      _ADRS1_VALUE2Column = New ModelColumn(Of String, String)("ADRS1_VALUE2", adrs1Tab.VALUE2Column, Nothing, Nothing)
      Columns.Add(_ADRS1_VALUE2Column)
      ' The ADRS2 columns use the same suffixes as ADRS1 but read from adrs2Tab, so the two
      ' address blocks stay separate even though their table layouts are identical.
      _ADRS2_VALUEColumn = New ModelColumn(Of String, String)("ADRS2_VALUE", adrs2Tab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUEColumn)
      _ADRS2_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS2_VALUEFIC", adrs2Tab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUEFICColumn)
      _ADRS2_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS2_VALUEQMODE", adrs2Tab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUEQMODEColumn)
      _ADRS2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRS2_VALUEINFOCONDPARAM", adrs2Tab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUEINFOCONDPARAMColumn)
      _ADRS2_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS2_VALUEDB", adrs2Tab.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUEDBColumn)
      _ADRS2_VALUE1Column = New ModelColumn(Of String, String)("ADRS2_VALUE1", adrs2Tab.VALUE1Column, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUE1Column)
      _ADRS2_VALUE2Column = New ModelColumn(Of String, String)("ADRS2_VALUE2", adrs2Tab.VALUE2Column, Nothing, Nothing)
      Columns.Add(_ADRS2_VALUE2Column)
      ' BEZIEHUNG contributes only five columns because BEZIEHUNGTable defines no VALUE1 or VALUE2
      ' column. Adding them here would need those columns added to that table first.
      _BEZIEHUNG_VALUEColumn = New ModelColumn(Of String, String)("BEZIEHUNG_VALUE", beziehungTab.VALUEColumn, Nothing, Nothing)
      Columns.Add(_BEZIEHUNG_VALUEColumn)
      _BEZIEHUNG_VALUEFICColumn = New ModelColumn(Of String, String)("BEZIEHUNG_VALUEFIC", beziehungTab.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_BEZIEHUNG_VALUEFICColumn)
      _BEZIEHUNG_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEZIEHUNG_VALUEQMODE", beziehungTab.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_BEZIEHUNG_VALUEQMODEColumn)
      _BEZIEHUNG_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEZIEHUNG_VALUEINFOCONDPARAM", beziehungTab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_BEZIEHUNG_VALUEINFOCONDPARAMColumn)
      _BEZIEHUNG_VALUEDBColumn = New ModelColumn(Of String, String)("BEZIEHUNG_VALUEDB", beziehungTab.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_BEZIEHUNG_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the view column fields. Each returns Nothing if it is read before
    ''' CreateColumns has run. AKTEST06RowView reaches the columns through these properties by
    ''' casting its container to AKTEST06View.
    ''' </summary>
    Public ReadOnly Property AKTEST06_DATUMColumn As ModelColumn(Of DateTime, DateTime)
      Get
        Return _AKTEST06_DATUMColumn
      End Get
    End Property
    ''' <summary>
    ''' The ADRS1 accessors below follow the same pattern. Their order matches the Columns.Add calls
    ''' in CreateColumns.
    ''' </summary>
    Public ReadOnly Property ADRS1_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property ADRS1_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property ADRS1_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property ADRS1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property ADRS1_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property ADRS1_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property ADRS1_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _ADRS1_VALUE2Column
      End Get
    End Property
    ''' <summary>
    ''' The ADRS2 accessors mirror the ADRS1 set exactly.
    ''' </summary>
    Public ReadOnly Property ADRS2_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property ADRS2_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property ADRS2_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property ADRS2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property ADRS2_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property ADRS2_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property ADRS2_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _ADRS2_VALUE2Column
      End Get
    End Property
    ''' <summary>
    ''' The BEZIEHUNG accessors cover only the five columns that table defines.
    ''' </summary>
    Public ReadOnly Property BEZIEHUNG_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BEZIEHUNG_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property BEZIEHUNG_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BEZIEHUNG_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property BEZIEHUNG_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BEZIEHUNG_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property BEZIEHUNG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BEZIEHUNG_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property BEZIEHUNG_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BEZIEHUNG_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in the typed row view. innerRow must be an AKTEST06Table.AKTEST06Row, or
    ''' the CType throws an InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New AKTEST06RowView(Me, CType(innerRow, AKTEST06Table.AKTEST06Row))
    End Function

    ''' <summary>
    ''' Reports AKTEST06RowView as the row type, matching what NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(AKTEST06RowView)
      End Get
    End Property


#Region " Class AKTEST06Table "
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Main table of the view. Each of its rows is the parent of at most one ADRS1, ADRS2 and
    ''' BEZIEHUNG row, as reached through the row's *_Row getters. Child rows point back to it
    ''' through REFPKEY.
    ''' </summary>
    Public Class AKTEST06Table
#Enable Warning IDE1006 ' Naming Styles
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey. InitRow fills it from the row's RowIdentifier when
      ''' a row is created through NewRow. The child lookups in AKTEST06Row match REFPKEY against
      ''' this value.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      ''' <summary>
      ''' IDX starts at 0 and DATUM at DateTime.MinValue. No code in this class changes either value
      ''' after a row is created.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly DATUMColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("DATUM", DateTime.MinValue)

      ''' <summary>
      ''' Parameterless constructor, reached through Clone. It adds the columns but builds no child
      ''' tables and no relations, so a clone made this way has no ADRS1, ADRS2 or BEZIEHUNG
      ''' children unless InitClone adds them.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AKTEST06")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order matters. AddColumns runs first so that Columns.Column("PKEY") can find the key
      ''' column. CreateChildTables runs before the relations so that tables named ADRS1, ADRS2 and
      ''' BEZIEHUNG exist when Column(tableName, "REFPKEY") resolves them. InitClass runs last,
      ''' after the relations are in place.
      ''' </summary>
      Public Sub New(parentTable As AKTEView.AKTETable)
        MyBase.New("AKTEST06", parentTable)

        AddColumns()
        CreateChildTables()

        ' Each relation links this table's PKEY to the child's REFPKEY, one relation per child
        ' table, named with the pattern "AKTEST06_" plus the child name.
        CreateRelation("AKTEST06_ADRS1", Columns.Column("PKEY"), Column("ADRS1", "REFPKEY"), True)
        CreateRelation("AKTEST06_ADRS2", Columns.Column("PKEY"), Column("ADRS2", "REFPKEY"), True)
        CreateRelation("AKTEST06_BEZIEHUNG", Columns.Column("PKEY"), Column("BEZIEHUNG", "REFPKEY"), True)

        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor and hands the new table to InitClone, so the
      ''' child tables and relations built by the public constructor are not recreated here.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AKTEST06Table)
      End Function

      ''' <summary>
      ''' Registers the five table columns in declaration order. Both constructors call this before
      ''' anything else that looks up a column by name.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
        Columns.Add(DATUMColumn)

      End Sub

      ''' <summary>
      ''' Constructs each child table with Me as its parent table. A subclass that overrides this
      ''' must still create tables named ADRS1, ADRS2 and BEZIEHUNG, because the public constructor
      ''' relates to those names right after this call.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim newTable As ObroFen.Data.ModelTable
        newTable = New ADRS1Table(Me)
        newTable = New ADRS2Table(Me)
        newTable = New BEZIEHUNGTable(Me)

      End Sub

      ''' <summary>
      ''' Chooses the view constructor by the runtime type of parentRow. The checks run in order: no
      ''' parent gives a root view, then an AKTE row view, a plain AKTE row, an AKTEST06 row view
      ''' and a plain AKTEST06 row. Any other parent type goes to the base class. For example, an
      ''' AKTERowView parent takes the second branch, and parentRelation is passed to the view
      ''' unchanged.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim view As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          view = New AKTEST06View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
          view = New AKTEST06View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
          view = New AKTEST06View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST06RowView Then
          view = New AKTEST06View(CType(parentRow, AKTEST06RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST06Row Then
          view = New AKTEST06View(CType(parentRow, AKTEST06Row), parentRelation)
        Else
          view = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return view
      End Function

      ''' <summary>
      ''' Copies RowIdentifier into the primary key column, so every row made by NewRow has a PKEY
      ''' before the caller sees it. The child tables use the same rule, but the *_Row getters
      ''' overwrite the child's PKEY with a GUID right after creating the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a typed row bound to this table and runs it through InitRow. NewRow does not add
      ''' the row to the table. Callers such as ADRS1_Row call AddRow themselves.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AKTEST06Row(Me))
      End Function

#Region "CustomCode"

#End Region

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AKTEST06Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as t03MainView. All three child tables report t04View instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.t03MainView
        End Get
      End Property

      ''' <summary>
      ''' Typed row of AKTEST06Table. Each simple property casts _container to AKTEST06Table to
      ''' reach the column objects and reads or writes through the base [Get] and [Set].
      ''' </summary>
      Public Class AKTEST06Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As AKTEST06Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' The key that child rows store in REFPKEY. Changing it after children exist leaves their
        ''' REFPKEY values unchanged, so the *_Row lookups no longer find them and would add new
        ''' children.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, AKTEST06Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST06Table).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, AKTEST06Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST06Table).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEYMAIN is a plain stored column. No code here sets or reads it apart from this
        ''' property.
        ''' </summary>
        Public Property REFPKEYMAIN As String
          Get
            Return [Get](CType(_container, AKTEST06Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, AKTEST06Table).REFPKEYMAINColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, AKTEST06Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, AKTEST06Table).IDXColumn, value)
          End Set
        End Property
        Public Property DATUM As Date
          Get
            Return [Get](CType(_container, AKTEST06Table).DATUMColumn)
          End Get
          Set(ByVal value As Date)
            [Set](CType(_container, AKTEST06Table).DATUMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Looks up the REFPKEY index of the ADRS1 table for rows equal to this row's PKEY. If any
        ''' are found, it returns the first. Otherwise it creates a child whose PKEY is a new GUID
        ''' in "N" format (32 hex digits, no hyphens), sets its REFPKEY to this PKEY, adds it to the
        ''' table and returns it. Reading this property can therefore add a row. With several
        ''' matching children, only the first one is used.
        ''' </summary>
        Public ReadOnly Property ADRS1_Row As ADRS1Table.ADRS1Row
          Get
            Dim childTab As ADRS1Table = CType(GetSafeChildTableProperties("ADRS1"), ADRS1Table)
            Dim rows As ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)
            ' rows.Count is an Integer used as a condition, so any nonzero count counts as true
            ' and zero falls through to creating a row.
            If rows.Count Then Return CType(rows(0), ADRS1Table.ADRS1Row)

            Dim row As ADRS1Table.ADRS1Row = CType(childTab.NewRow, ADRS1Table.ADRS1Row)
            ' Replaces the PKEY that InitRow copied from RowIdentifier, so a child created here is
            ' keyed by a GUID rather than by its row identifier.
            row.PKEY = Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            childTab.AddRow(row)
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the child's VALUEDB, adding an ADRS1 row first if none exists. The
        ''' setter runs only when Compare.String reports that the new value differs from VALUEDB. It
        ''' then writes the value to both VALUEDB and VALUE and clears VALUE1 and VALUE2. For
        ''' example, going from VALUEDB "X" to "Y" leaves VALUEDB "Y", VALUE "Y" and VALUE1 and
        ''' VALUE2 Nothing. Setting "X" again changes nothing, so VALUE1 and VALUE2 keep their
        ''' contents.
        ''' </summary>
        Public Property ADRS1 As String
          Get
            Return ADRS1_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            ' The With block evaluates ADRS1_Row only once, so the comparison and the four writes
            ' all hit the same child row.
            With ADRS1_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. Right after a change through the ADRS1 setter it equals
        ''' ADRS1, and it differs only if something writes VALUE directly.
        ''' </summary>
        Public ReadOnly Property ADRS1_DESC As String
          Get
            Return ADRS1_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as ADRS1_Row, run against the ADRS2 table and its REFPKEY
        ''' index.
        ''' </summary>
        Public ReadOnly Property ADRS2_Row As ADRS2Table.ADRS2Row
          Get
            Dim childTab As ADRS2Table = CType(GetSafeChildTableProperties("ADRS2"), ADRS2Table)
            Dim rows As ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return CType(rows(0), ADRS2Table.ADRS2Row)

            Dim row As ADRS2Table.ADRS2Row = CType(childTab.NewRow, ADRS2Table.ADRS2Row)
            row.PKEY = Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            childTab.AddRow(row)
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same rules as the ADRS1 property. A changed value is written to VALUEDB and VALUE,
        ''' VALUE1 and VALUE2 are cleared, and an unchanged value writes nothing.
        ''' </summary>
        Public Property ADRS2 As String
          Get
            Return ADRS2_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With ADRS2_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the ADRS2 child, creating that child first if it is missing.
        ''' </summary>
        Public ReadOnly Property ADRS2_DESC As String
          Get
            Return ADRS2_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as ADRS1_Row, run against the BEZIEHUNG table.
        ''' </summary>
        Public ReadOnly Property BEZIEHUNG_Row As BEZIEHUNGTable.BEZIEHUNGRow
          Get
            Dim childTab As BEZIEHUNGTable = CType(GetSafeChildTableProperties("BEZIEHUNG"), BEZIEHUNGTable)
            Dim rows As ModelRowCollection = childTab.IndexContainer.GetIndex(childTab.REFPKEYColumn).Rows(PKEY)
            If rows.Count Then Return CType(rows(0), BEZIEHUNGTable.BEZIEHUNGRow)

            Dim row As BEZIEHUNGTable.BEZIEHUNGRow = CType(childTab.NewRow, BEZIEHUNGTable.BEZIEHUNGRow)
            row.PKEY = Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            childTab.AddRow(row)
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Like the ADRS1 setter, but it only writes VALUEDB and VALUE, because BEZIEHUNGRow has no
        ''' VALUE1 or VALUE2 to clear.
        ''' </summary>
        Public Property BEZIEHUNG As String
          Get
            Return BEZIEHUNG_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            With BEZIEHUNG_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                .VALUEDB = Value
                .VALUE = Value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the BEZIEHUNG child, creating that child first if it is missing.
        ''' </summary>
        Public ReadOnly Property BEZIEHUNG_DESC As String
          Get
            Return BEZIEHUNG_Row.VALUE
          End Get
        End Property

#Region "CustomCode"

#End Region

      End Class

    End Class

#End Region

#Region " Class ADRS1Table "

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Child table under AKTEST06Table. Its REFPKEY holds the parent's PKEY, as set by ADRS1_Row
    ''' and linked by the AKTEST06_ADRS1 relation. Its rows are reached through that getter and
    ''' through the ADRS1 columns of the view.
    ''' </summary>
    Public Class ADRS1Table
#Enable Warning IDE1006 ' Naming Styles
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the primary key. InitRow sets it to RowIdentifier, and ADRS1_Row then replaces it
      ''' with a GUID. REFPKEY is the column that the parent's lookup index is built on.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' The seven VALUE* columns all start as Nothing. AKTEST06Row.ADRS1 writes VALUEDB, VALUE,
      ''' VALUE1 and VALUE2. The remaining VALUE* columns are only read and written through their
      ''' own properties and the view.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

      ''' <summary>
      ''' Parameterless constructor used by Clone. It is built without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRS1")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by AKTEST06Table.CreateChildTables, which passes the parent table to the
      ''' base class.
      ''' </summary>
      Public Sub New(parentTable As AKTEST06Table)
        MyBase.New("ADRS1", parentTable)

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRS1Table)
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
        Columns.Add(VALUE2Column)

      End Sub

      ''' <summary>
      ''' Same key rule as the parent table: PKEY starts as the row's RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns a new typed row without adding it. ADRS1_Row sets its keys before calling AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRS1Row(Me))
      End Function

#Region "CustomCode"

#End Region

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(ADRS1Row)
        End Get
      End Property

      ''' <summary>
      ''' Child tables report t04View, unlike the parent's t03MainView.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.t04View
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ADRS1Table. Each property casts _container to ADRS1Table to reach its column.
      ''' </summary>
      Public Class ADRS1Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ADRS1Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, ADRS1Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, ADRS1Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, ADRS1Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, ADRS1Table).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is what AKTEST06Row.ADRS1 returns and compares against. VALUE is what ADRS1_DESC
        ''' returns.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return [Get](CType(_container, ADRS1Table).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS1Table).VALUE2Column, value)
          End Set
        End Property

#Region "CustomCode"

#End Region

      End Class

    End Class

#End Region

#Region " Class ADRS2Table "

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Same ten-column layout and behavior as ADRS1Table. It is linked to the parent by the
    ''' AKTEST06_ADRS2 relation and reached through ADRS2_Row.
    ''' </summary>
    Public Class ADRS2Table
#Enable Warning IDE1006 ' Naming Styles
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

      ''' <summary>
      ''' Parameterless constructor used by Clone, built without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRS2")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by AKTEST06Table.CreateChildTables with the parent table.
      ''' </summary>
      Public Sub New(parentTable As AKTEST06Table)
        MyBase.New("ADRS2", parentTable)

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRS2Table)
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
        Columns.Add(VALUE2Column)

      End Sub

      ''' <summary>
      ''' PKEY starts as RowIdentifier here as well. ADRS2_Row then overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRS2Row(Me))
      End Function

#Region "CustomCode"

#End Region

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(ADRS2Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports t04View, like the other child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.t04View
        End Get
      End Property

      ''' <summary>
      ''' Typed row of ADRS2Table. Each property casts _container to ADRS2Table.
      ''' </summary>
      Public Class ADRS2Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ADRS2Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, ADRS2Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, ADRS2Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, ADRS2Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, ADRS2Table).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read and compared by AKTEST06Row.ADRS2, which also writes VALUE and clears VALUE1 and
        ''' VALUE2 when this value changes.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return [Get](CType(_container, ADRS2Table).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRS2Table).VALUE2Column, value)
          End Set
        End Property

#Region "CustomCode"

#End Region

      End Class

    End Class

#End Region

#Region " Class BEZIEHUNGTable "

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Child table like ADRS1Table, but with eight columns and no VALUE1 or VALUE2. It is linked by
    ''' the AKTEST06_BEZIEHUNG relation and reached through BEZIEHUNG_Row.
    ''' </summary>
    Public Class BEZIEHUNGTable
#Enable Warning IDE1006 ' Naming Styles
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
      ''' Parameterless constructor used by Clone, built without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BEZIEHUNG")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by AKTEST06Table.CreateChildTables with the parent table.
      ''' </summary>
      Public Sub New(parentTable As AKTEST06Table)
        MyBase.New("BEZIEHUNG", parentTable)

        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BEZIEHUNGTable)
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
      ''' PKEY starts as RowIdentifier. BEZIEHUNG_Row then replaces it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BEZIEHUNGRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BEZIEHUNGRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return Global.PatConstants.enumTableKind.t04View
        End Get
      End Property

      ''' <summary>
      ''' Typed row of BEZIEHUNGTable. Each property casts _container to BEZIEHUNGTable.
      ''' </summary>
      Public Class BEZIEHUNGRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BEZIEHUNGTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, BEZIEHUNGTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read and compared by AKTEST06Row.BEZIEHUNG. A changed value there is also copied into
        ''' VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, BEZIEHUNGTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, BEZIEHUNGTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region " Class AKTEST06RowView "

    Partial Public Class AKTEST06RowView
      Inherits ModelRowView
      ''' <summary>
      ''' AKTEST06RowView reads and writes through the view columns, which CreateColumns wired to
      ''' the underlying table columns. The DisplayName attributes from System.ComponentModel supply
      ''' the names shown by property-based UI. Here DATUM is shown without its table prefix.
      ''' </summary>
      <DisplayName("DATUM")>
      Public Property AKTEST06_DATUM As Date
        Get
          ' The cast requires the row view's container to be an AKTEST06View, which holds when the
          ' row view is created by AKTEST06View.NewRow.
          Return [Get](CType(_container, AKTEST06View).AKTEST06_DATUMColumn)
        End Get
        Set(ByVal value As Date)
          [Set](CType(_container, AKTEST06View).AKTEST06_DATUMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "ADRS1_DESC" because it carries the ADRS1 VALUE column, the same value that
      ''' AKTEST06Row.ADRS1_DESC returns.
      ''' </summary>
      <DisplayName("ADRS1_DESC")>
      Public Property ADRS1_VALUE As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("ADRS1_VALUEFIC")>
      Public Property ADRS1_VALUEFIC As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("ADRS1_VALUEQMODE")>
      Public Property ADRS1_VALUEQMODE As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("ADRS1_VALUEINFOCONDPARAM")>
      Public Property ADRS1_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "ADRS1" because it carries VALUEDB, the same value that AKTEST06Row.ADRS1
      ''' returns. Writing here goes through the view column, not through the table-row setter that
      ''' also updates VALUE and clears VALUE1 and VALUE2.
      ''' </summary>
      <DisplayName("ADRS1")>
      Public Property ADRS1_VALUEDB As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUEDBColumn, value)
        End Set
      End Property
      <DisplayName("ADRS1_VALUE1")>
      Public Property ADRS1_VALUE1 As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUE1Column, value)
        End Set
      End Property
      <DisplayName("ADRS1_VALUE2")>
      Public Property ADRS1_VALUE2 As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS1_VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS1_VALUE2Column, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "ADRS2_DESC", matching AKTEST06Row.ADRS2_DESC, which returns the ADRS2 VALUE
      ''' column.
      ''' </summary>
      <DisplayName("ADRS2_DESC")>
      Public Property ADRS2_VALUE As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("ADRS2_VALUEFIC")>
      Public Property ADRS2_VALUEFIC As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("ADRS2_VALUEQMODE")>
      Public Property ADRS2_VALUEQMODE As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("ADRS2_VALUEINFOCONDPARAM")>
      Public Property ADRS2_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "ADRS2", the VALUEDB value. As with ADRS1, this setter does not run the VALUE and
      ''' VALUE1/VALUE2 updates of AKTEST06Row.ADRS2.
      ''' </summary>
      <DisplayName("ADRS2")>
      Public Property ADRS2_VALUEDB As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUEDBColumn, value)
        End Set
      End Property
      <DisplayName("ADRS2_VALUE1")>
      Public Property ADRS2_VALUE1 As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUE1Column, value)
        End Set
      End Property
      <DisplayName("ADRS2_VALUE2")>
      Public Property ADRS2_VALUE2 As String
        Get
          Return [Get](CType(_container, AKTEST06View).ADRS2_VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).ADRS2_VALUE2Column, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "BEZIEHUNG_DESC", matching AKTEST06Row.BEZIEHUNG_DESC.
      ''' </summary>
      <DisplayName("BEZIEHUNG_DESC")>
      Public Property BEZIEHUNG_VALUE As String
        Get
          Return [Get](CType(_container, AKTEST06View).BEZIEHUNG_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).BEZIEHUNG_VALUEColumn, value)
        End Set
      End Property
      <DisplayName("BEZIEHUNG_VALUEFIC")>
      Public Property BEZIEHUNG_VALUEFIC As String
        Get
          Return [Get](CType(_container, AKTEST06View).BEZIEHUNG_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).BEZIEHUNG_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("BEZIEHUNG_VALUEQMODE")>
      Public Property BEZIEHUNG_VALUEQMODE As String
        Get
          Return [Get](CType(_container, AKTEST06View).BEZIEHUNG_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).BEZIEHUNG_VALUEQMODEColumn, value)
        End Set
      End Property
      <DisplayName("BEZIEHUNG_VALUEINFOCONDPARAM")>
      Public Property BEZIEHUNG_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, AKTEST06View).BEZIEHUNG_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).BEZIEHUNG_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "BEZIEHUNG", the VALUEDB value. This is the last view property and matches the
      ''' last column that CreateColumns adds.
      ''' </summary>
      <DisplayName("BEZIEHUNG")>
      Public Property BEZIEHUNG_VALUEDB As String
        Get
          Return [Get](CType(_container, AKTEST06View).BEZIEHUNG_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, AKTEST06View).BEZIEHUNG_VALUEDBColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class
End Namespace
