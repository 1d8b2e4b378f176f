' Models FRMOST03ST01 records as a sub-table in which each record owns one row in each of three
' property tables: ADDADRSFUNCTION, ADDADRSRELATION and BASEADRSFUNCTION. A child row belongs to a
' record when its REFPKEY equals the record's PKEY. The FRMOST03ST01Table constructor builds its
' own columns first, then the three child tables, then one relation per child from PKEY to that
' child's REFPKEY. FRMOST03ST01Row reaches each child through a look-up-or-create property, so
' reading a value can add a child row. FRMOST03ST01View flattens the value columns of the three
' children into one list of view columns. FRMOST03ST01RowView exposes those columns per row, and
' CreateView picks the view constructor from the type of the parent row.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Imports PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST03View

Namespace BaseTypes.PS.FRMO

  Partial Public Class FRMOST03ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    '-----------------------------------------------------------------------------------------------------------

#Region "View Columns"
    ''' <summary>
    ''' Each field holds one view column that CreateColumns builds over a column of the
    ''' ADDADRSFUNCTION child table. These fields stay Nothing until CreateColumns has run, and the
    ''' read-only properties further down return them unchanged.
    ''' </summary>
    Protected _ADDADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADDADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADDADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADDADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' These view columns are built the same way as the group above, over the VALUE, VALUEFIC,
    ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns of the ADDADRSRELATION child table.
    ''' </summary>
    Protected _ADDADRSRELATION_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' These eight fields wrap the VALUE1 to VALUE8 columns of ADDADRSRELATION, which are the
    ''' columns that ADDADRSRELATIONTable.AddColumns tags under the ColFunction extended property.
    ''' Only that child table has these extra columns.
    ''' </summary>
    Protected _ADDADRSRELATION_VALUE1Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE2Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE3Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE4Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE5Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE6Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE7Column As ModelColumn(Of String, String)
    Protected _ADDADRSRELATION_VALUE8Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' These view columns are built over the five value columns of the BASEADRSFUNCTION child
    ''' table. That table has the same column set as ADDADRSFUNCTION.
    ''' </summary>
    Protected _BASEADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
    Protected _BASEADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BASEADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BASEADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)

#End Region '"View Columns"

    '-----------------------------------------------------------------------------------------------------------

#Region "Construtors"
    ''' <summary>
    ''' Builds a view over the whole table with no parent row, and CreateView chooses this overload
    ''' when parentRow is Nothing. Every constructor passes the same view name to the base, so a
    ''' view made from the table and a view made under a parent row carry the same name.
    ''' </summary>
    Public Sub New(mt As FRMOST03ST01Table)
      MyBase.New("FRMOST03_FRMOST03ST01", mt)

    End Sub

    ''' <summary>
    ''' Builds a view limited by a relation to a parent row view of the FRMOST03 level. CreateView
    ''' passes its parentRelation argument straight through to this overload.
    ''' </summary>
    Public Sub New(parentRow As FRMOST03RowView, relation As ModelRelation)
      MyBase.New("FRMOST03_FRMOST03ST01", parentRow, relation)

    End Sub

    ''' <summary>
    ''' This overload is the same as the one above but takes a plain FRMOST03Row instead of a row
    ''' view, so a caller that holds only the table row can still get a filtered view.
    ''' </summary>
    Public Sub New(parentRow As FRMOST03Table.FRMOST03Row, relation As ModelRelation)
      MyBase.New("FRMOST03_FRMOST03ST01", parentRow, relation)

    End Sub

    ''' <summary>
    ''' The parent here can itself be a FRMOST03ST01 row view, so a view of this type can be opened
    ''' beneath a row of the same type when a matching relation is supplied.
    ''' </summary>
    Public Sub New(parentRow As FRMOST03ST01RowView, relation As ModelRelation)
      MyBase.New("FRMOST03_FRMOST03ST01", parentRow, relation)

    End Sub

    ''' <summary>
    ''' This overload takes a plain FRMOST03ST01Row as parent. It is the last of the four parent-row
    ''' shapes that CreateView recognises before it falls back to the base implementation.
    ''' </summary>
    Public Sub New(parentRow As FRMOST03ST01Table.FRMOST03ST01Row, relation As ModelRelation)
      MyBase.New("FRMOST03_FRMOST03ST01", parentRow, relation)

    End Sub

#End Region '"Construtors"

    '-----------------------------------------------------------------------------------------------------------

#Region "CreateColumns"
    ''' <summary>
    ''' Put before each view column name; the names carry no prefix, as in the other generated views.
    ''' </summary>
    Protected Const ColumnNamePrefix As String = ""

    ''' <summary>
    ''' Fetches the three child tables from _tables by the names their constructors give them, then
    ''' wraps each of their value columns in a view column. Each view column is named
    ''' ColumnNamePrefix followed by the table name, an underscore and the column name. Assigning
    ''' each entry to its typed variable requires the stored table to be of that exact type. The
    ''' key, REFPKEY and IDX columns of the child tables are not mapped, so the view exposes only
    ''' value columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim t1 As ADDADRSFUNCTIONTable = _tables("ADDADRSFUNCTION")
      Dim t2 As ADDADRSRELATIONTable = _tables("ADDADRSRELATION")
      Dim t3 As BASEADRSFUNCTIONTable = _tables("BASEADRSFUNCTION")

      ' Each column is created and then added at once, so the order of the view's Columns
      ' collection follows this listing. That order is five ADDADRSFUNCTION columns, thirteen
      ' ADDADRSRELATION columns and five BASEADRSFUNCTION columns, 23 in all, matching the 23
      ' fields declared above.
      _ADDADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSFUNCTION_VALUE", t1.VALUEColumn)
      Columns.Add(_ADDADRSFUNCTION_VALUEColumn)
      _ADDADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSFUNCTION_VALUEFIC", t1.VALUEFICColumn)
      Columns.Add(_ADDADRSFUNCTION_VALUEFICColumn)
      _ADDADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSFUNCTION_VALUEQMODE", t1.VALUEQMODEColumn)
      Columns.Add(_ADDADRSFUNCTION_VALUEQMODEColumn)
      _ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSFUNCTION_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn)
      _ADDADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSFUNCTION_VALUEDB", t1.VALUEDBColumn)
      Columns.Add(_ADDADRSFUNCTION_VALUEDBColumn)

      ' The ADDADRSRELATION group is read from t2. Its first five columns mirror the
      ' ADDADRSFUNCTION group one for one, so code that handles both tables alike can rely on the
      ' same column suffixes.
      _ADDADRSRELATION_VALUEColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE", t2.VALUEColumn)
      Columns.Add(_ADDADRSRELATION_VALUEColumn)
      _ADDADRSRELATION_VALUEFICColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUEFIC", t2.VALUEFICColumn)
      Columns.Add(_ADDADRSRELATION_VALUEFICColumn)
      _ADDADRSRELATION_VALUEQMODEColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUEQMODE", t2.VALUEQMODEColumn)
      Columns.Add(_ADDADRSRELATION_VALUEQMODEColumn)
      _ADDADRSRELATION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
      Columns.Add(_ADDADRSRELATION_VALUEINFOCONDPARAMColumn)
      _ADDADRSRELATION_VALUEDBColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUEDB", t2.VALUEDBColumn)
      Columns.Add(_ADDADRSRELATION_VALUEDBColumn)

      ' These view columns wrap the very column objects that ADDADRSRELATIONTable.AddColumns
      ' tagged, so any extended property set there is reachable through the inner column each of
      ' them was built on.
      _ADDADRSRELATION_VALUE1Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE1", t2.VALUE1Column)
      Columns.Add(_ADDADRSRELATION_VALUE1Column)
      _ADDADRSRELATION_VALUE2Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE2", t2.VALUE2Column)
      Columns.Add(_ADDADRSRELATION_VALUE2Column)
      _ADDADRSRELATION_VALUE3Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE3", t2.VALUE3Column)
      Columns.Add(_ADDADRSRELATION_VALUE3Column)
      _ADDADRSRELATION_VALUE4Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE4", t2.VALUE4Column)
      Columns.Add(_ADDADRSRELATION_VALUE4Column)
      _ADDADRSRELATION_VALUE5Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE5", t2.VALUE5Column)
      Columns.Add(_ADDADRSRELATION_VALUE5Column)
      _ADDADRSRELATION_VALUE6Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE6", t2.VALUE6Column)
      Columns.Add(_ADDADRSRELATION_VALUE6Column)
      _ADDADRSRELATION_VALUE7Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE7", t2.VALUE7Column)
      Columns.Add(_ADDADRSRELATION_VALUE7Column)
      _ADDADRSRELATION_VALUE8Column = New ModelColumn(Of String, String)(ColumnNamePrefix & "ADDADRSRELATION_VALUE8", t2.VALUE8Column)
      Columns.Add(_ADDADRSRELATION_VALUE8Column)

      ' The BASEADRSFUNCTION columns come last in the view's column order. They are read from t3
      ' in the same five-column pattern as the first group.
      _BASEADRSFUNCTION_VALUEColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "BASEADRSFUNCTION_VALUE", t3.VALUEColumn)
      Columns.Add(_BASEADRSFUNCTION_VALUEColumn)
      _BASEADRSFUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "BASEADRSFUNCTION_VALUEFIC", t3.VALUEFICColumn)
      Columns.Add(_BASEADRSFUNCTION_VALUEFICColumn)
      _BASEADRSFUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "BASEADRSFUNCTION_VALUEQMODE", t3.VALUEQMODEColumn)
      Columns.Add(_BASEADRSFUNCTION_VALUEQMODEColumn)
      _BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "BASEADRSFUNCTION_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
      Columns.Add(_BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn)
      _BASEADRSFUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)(ColumnNamePrefix & "BASEADRSFUNCTION_VALUEDB", t3.VALUEDBColumn)
      Columns.Add(_BASEADRSFUNCTION_VALUEDBColumn)

    End Sub
#End Region 'CreateColumns

    '-----------------------------------------------------------------------------------------------------------

#Region "View Columns Properties"
    ''' <summary>
    ''' Each of these properties only returns its backing field, so it yields Nothing if read before
    ''' CreateColumns has filled the field. The row view's properties reach every column through
    ''' these accessors.
    ''' </summary>
    Public ReadOnly Property ADDADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSFUNCTION_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSFUNCTION_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSFUNCTION_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSFUNCTION_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The ADDADRSRELATION accessors follow the same pattern. The row view uses them to reach its
    ''' five value columns and VALUE1 to VALUE8.
    ''' </summary>
    Public ReadOnly Property ADDADRSRELATION_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The VALUE1 to VALUE8 accessors expose the eight tagged columns one by one, and no accessor
    ''' offers them as a collection.
    ''' </summary>
    Public ReadOnly Property ADDADRSRELATION_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE6Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE7Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property ADDADRSRELATION_VALUE8Column As ModelColumn(Of String, String)
      Get
        Return _ADDADRSRELATION_VALUE8Column
      End Get
    End Property

    ''' <summary>
    ''' The BASEADRSFUNCTION accessors close the list, one for each of the last five columns added
    ''' in CreateColumns.
    ''' </summary>
    Public ReadOnly Property BASEADRSFUNCTION_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _BASEADRSFUNCTION_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property BASEADRSFUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _BASEADRSFUNCTION_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property BASEADRSFUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _BASEADRSFUNCTION_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property BASEADRSFUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _BASEADRSFUNCTION_VALUEDBColumn
      End Get
    End Property

#End Region 'View Columns Properties 

    '-----------------------------------------------------------------------------------------------------------

#Region "NewRow"

    ''' <summary>
    ''' Wraps each inner row in a FRMOST03ST01RowView bound to this view. The row view's properties
    ''' cast _container to FRMOST03ST01View, so the view passed here must be of that type. RowType
    ''' below has to name the same class as the one built here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New FRMOST03ST01RowView(Me, innerRow)

    End Function

    ''' <summary>
    ''' Reports the row class that NewRow creates. If a subclass changes the class built in NewRow,
    ''' this value must change with it, or the two will disagree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(FRMOST03ST01RowView)

      End Get
    End Property

#End Region 'NewRow

    '-----------------------------------------------------------------------------------------------------------

#Region "Tables and Rows"
    ''' <summary>
    ''' This nested table class stores FRMOST03ST01 records. It owns three child tables and, when
    ''' built through its public constructor, the relations that tie their REFPKEY to its PKEY.
    ''' </summary>
    Public Class FRMOST03ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

      '-----------------------------------------------------------------------------------------------------------

#Region "Columns"
      ''' <summary>
      ''' PKEY is flagged as the primary key. InitRow seeds the table's primary key column for every
      ''' new row, and all three relations built in the constructor start from the PKEY column.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

      ''' <summary>
      ''' Registers the six columns in a fixed order. Both constructors call this first, before
      ''' anything that looks columns up by name, such as Columns("PKEY") in the relation setup.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
      End Sub
#End Region 'Columns

      '-----------------------------------------------------------------------------------------------------------

#Region "Constructors and Clone"
      ''' <summary>
      ''' This bare constructor is used by Clone. It adds the six columns and calls InitClass, but
      ''' it creates no child tables and no relations, unlike the public constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FRMOST03ST01")

        AddColumns()
        InitClass()

      End Sub

      ''' <summary>
      ''' Builds the table under a FRMOST03 parent in three steps: add the columns, create the child
      ''' tables, then relate them. The relations name child columns by table name, so
      ''' CreateChildTables must run before the CreateRelation calls.
      ''' </summary>
      Public Sub New(parentTable As FRMOST03Table)
        MyBase.New("FRMOST03ST01", parentTable)

        AddColumns()
        CreateChildTables()

        ' Each relation links this table's PKEY to the REFPKEY column of the child table with the
        ' same name. The child-row properties on FRMOST03ST01Row follow the same pairing: they
        ' search the child index by PKEY and give new child rows REFPKEY = PKEY.
        CreateRelation("FRMOST03ST01_ADDADRSFUNCTION", Columns("PKEY"), Column("ADDADRSFUNCTION", "REFPKEY"), True)
        CreateRelation("FRMOST03ST01_ADDADRSRELATION", Columns("PKEY"), Column("ADDADRSRELATION", "REFPKEY"), True)
        CreateRelation("FRMOST03ST01_BASEADRSFUNCTION", Columns("PKEY"), Column("BASEADRSFUNCTION", "REFPKEY"), True)

        ' InitClass is called last in both constructors, after the columns and, here, after the
        ' child tables and relations already exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes a table built by the bare constructor to InitClone and returns what InitClone
      ''' returns. That new instance starts with the six columns only.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FRMOST03ST01Table)

      End Function

#End Region 'Constructors and Clone

      '-----------------------------------------------------------------------------------------------------------

#Region "CreateView"

      ''' <summary>
      ''' Creates one instance of each child table with this table as its constructor argument. The
      ''' objects are not stored in fields. The CreateRelation calls reach them by name, and so does
      ''' GetSafeChildTableProperties in the row properties. Because this is Overridable, a subclass
      ''' that overrides it must still produce children named ADDADRSFUNCTION, ADDADRSRELATION and
      ''' BASEADRSFUNCTION.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim tADDADRSFUNCTIONTable As New ADDADRSFUNCTIONTable(Me)
        Dim tADDADRSRELATIONTable As New ADDADRSRELATIONTable(Me)
        Dim tBASEADRSFUNCTIONTable As New BASEADRSFUNCTIONTable(Me)

      End Sub


      ''' <summary>
      ''' Picks a view constructor by the runtime type of parentRow, testing the four known row
      ''' shapes in order. For example, a FRMOST03Table.FRMOST03Row takes the third branch and
      ''' yields a view filtered through parentRelation. A row of any other type goes to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row, the view spans the whole table and parentRelation is ignored.
        If parentRow Is Nothing Then
          Return New FRMOST03ST01View(Me)

        ElseIf TypeOf parentRow Is FRMOST03View.FRMOST03RowView Then
          Return New FRMOST03ST01View(DirectCast(parentRow, FRMOST03View.FRMOST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03Table.FRMOST03Row Then
          Return New FRMOST03ST01View(DirectCast(parentRow, FRMOST03Table.FRMOST03Row), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03ST01View.FRMOST03ST01RowView Then
          Return New FRMOST03ST01View(DirectCast(parentRow, FRMOST03ST01View.FRMOST03ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row Then
          Return New FRMOST03ST01View(DirectCast(parentRow, FRMOST03ST01View.FRMOST03ST01Table.FRMOST03ST01Row), parentRelation)

        Else
          ' This is the fallback for parent rows of any type not tested above, so those cases get
          ' whatever view the base class builds.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function
#End Region 'CreateView

      '-----------------------------------------------------------------------------------------------------------

#Region "NewRow"

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column so that every new row has a key
      ''' before any caller sets PKEY. NewRow passes each row it creates through here.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Creates a FRMOST03ST01Row bound to this table and seeds its key through InitRow. Callers
      ''' still have to add the row to the table themselves, as the child-row properties do with
      ''' AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FRMOST03ST01Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(FRMOST03ST01Row)

        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a sub-table. The three child tables declared below report Properties
      ''' instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SubTable
        End Get
      End Property
#End Region 'NewRow

      '-----------------------------------------------------------------------------------------------------------

#Region "Rows"
      ''' <summary>
      ''' This typed row class reads and writes its six columns through the column objects of its
      ''' owning FRMOST03ST01Table. It also reaches the single row it owns in each child table.
      ''' </summary>
      Public Class FRMOST03ST01Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FRMOST03ST01Table)
          MyBase.New(table)

        End Sub

        '-----------------------------------------------------------------------------------------------------------

        Public Property PKEY() As String
          Get
            ' Every typed accessor casts _container to FRMOST03ST01Table to reach its column
            ' object. DirectCast therefore raises InvalidCastException if the row sits in a
            ' container of any other type.
            Return [Get](Of String)(DirectCast(_container, FRMOST03ST01Table).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FRMOST03ST01Table).PKEYColumn, Value)
          End Set
        End Property

        Public Property USERDATZUIDBER() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FRMOST03ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FRMOST03ST01Table).USERDATZUIDBERColumn, Value)
          End Set
        End Property

        Public Property USERDATAENIDBER() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FRMOST03ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FRMOST03ST01Table).USERDATAENIDBERColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FRMOST03ST01Table).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FRMOST03ST01Table).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEYMAIN() As String
          Get
            Return [Get](Of String)(DirectCast(_container, FRMOST03ST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, FRMOST03ST01Table).REFPKEYMAINColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only non-string column, so it is read and written as Integer through the
        ''' generic Get and Set calls.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, FRMOST03ST01Table).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            [Set](Of Integer)(DirectCast(_container, FRMOST03ST01Table).IDXColumn, Value)
          End Set
        End Property


        '-----------------------------------------------------------------------------------------------------------

        Public ReadOnly Property ADDADRSFUNCTION_Row As ADDADRSFUNCTIONTable.ADDADRSFUNCTIONRow
          Get
            ' Returns the ADDADRSFUNCTION row belonging to this record, and creates it if none
            ' exists. For example, a record with PKEY P and no child whose REFPKEY is P gets a new
            ' child with a fresh GUID key and REFPKEY P. Reading this property can therefore add a
            ' row to the child table.
            Dim tADDADRSFUNCTIONTable As ADDADRSFUNCTIONTable = GetSafeChildTableProperties("ADDADRSFUNCTION")
            ' The index is keyed on REFPKEY, so indexing it with this record's PKEY returns every
            ' child row whose REFPKEY equals that PKEY.
            Dim c As ModelRowCollection = tADDADRSFUNCTIONTable.IndexContainer.GetIndex({tADDADRSFUNCTIONTable.REFPKEYColumn})(PKEY)
            ' When the index holds several matching rows, only the first entry of the collection
            ' is returned, and the others are never reached through this property.
            If c.Count <> 0 Then
              Return DirectCast(c(0), ADDADRSFUNCTIONTable.ADDADRSFUNCTIONRow)
            Else
              ' NewRow has already run InitRow, which wrote RowIdentifier into the child's primary
              ' key column. The PKEY assignment on the next line then sets the key explicitly.
              Dim result As ADDADRSFUNCTIONTable.ADDADRSFUNCTIONRow = DirectCast(tADDADRSFUNCTIONTable.NewRow, ADDADRSFUNCTIONTable.ADDADRSFUNCTIONRow)
              ' The "N" format gives a GUID as 32 hexadecimal digits with no hyphens or braces.
              result.PKEY = Guid.NewGuid.ToString("N")
              ' REFPKEY is the value the index lookup above matches on. Setting it to this
              ' record's PKEY is what ties the new child to this record.
              result.REFPKEY = Me.PKEY
              ' The new row is added to the child table before it is returned, so the caller
              ' receives a row that is already part of the table.
              tADDADRSFUNCTIONTable.AddRow(result)
              Return result
            End If

          End Get
        End Property

        ''' <summary>
        ''' The getter returns the child's VALUEDB, and it may create the child row on first access.
        ''' The setter writes the same string into both VALUEDB and VALUE, so any earlier
        ''' description held in VALUE is replaced by the raw value.
        ''' </summary>
        Public Property ADDADRSFUNCTION As String
          Get
            Return ADDADRSFUNCTION_Row.VALUEDB
          End Get
          Set(value As String)
            With ADDADRSFUNCTION_Row
              ' The write is skipped when CommonFunctions.Compare.String reports the stored
              ' VALUEDB and the new value as equal. This keeps VALUE untouched when the same value
              ' is assigned again.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, the column the setter above overwrites together with VALUEDB. Like the
        ''' getter, it may create the child row on first access.
        ''' </summary>
        Public ReadOnly Property ADDADRSFUNCTION_DESC As String
          Get
            Return ADDADRSFUNCTION_Row.VALUE
          End Get
        End Property

        '-----------------------------------------------------------------------------------------------------------
        Public ReadOnly Property ADDADRSRELATION_Row As ADDADRSRELATIONTable.ADDADRSRELATIONRow
          Get
            ' This property follows the same look-up-or-create pattern as ADDADRSFUNCTION_Row,
            ' against the ADDADRSRELATION child table: the first match wins, and otherwise a new
            ' row with a GUID key and REFPKEY = PKEY is added.
            Dim tADDADRSRELATIONTable As ADDADRSRELATIONTable = GetSafeChildTableProperties("ADDADRSRELATION")
            Dim c As ModelRowCollection = tADDADRSRELATIONTable.IndexContainer.GetIndex({tADDADRSRELATIONTable.REFPKEYColumn})(PKEY)
            If c.Count <> 0 Then
              Return DirectCast(c(0), ADDADRSRELATIONTable.ADDADRSRELATIONRow)
            Else
              Dim result As ADDADRSRELATIONTable.ADDADRSRELATIONRow = DirectCast(tADDADRSRELATIONTable.NewRow, ADDADRSRELATIONTable.ADDADRSRELATIONRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              tADDADRSRELATIONTable.AddRow(result)
              Return result
            End If

          End Get
        End Property

        ''' <summary>
        ''' Like the ADDADRSFUNCTION setter, this writes VALUEDB and VALUE together, and it also
        ''' clears all eight extra columns whenever the value changes.
        ''' </summary>
        Public Property ADDADRSRELATION As String
          Get
            Return ADDADRSRELATION_Row.VALUEDB
          End Get
          Set(value As String)
            With ADDADRSRELATION_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                ' VALUE1 to VALUE8 are reset to Nothing only when VALUEDB actually changes. If
                ' VALUEDB is X and X is assigned again, VALUE1 to VALUE8 keep their contents. If Y
                ' is assigned instead, VALUEDB and VALUE become Y and all eight columns are
                ' emptied.
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
                .VALUE8 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the ADDADRSRELATION child's VALUE, creating the child row first if none exists.
        ''' </summary>
        Public ReadOnly Property ADDADRSRELATION_DESC As String
          Get
            Return ADDADRSRELATION_Row.VALUE
          End Get
        End Property

        '-----------------------------------------------------------------------------------------------------------
        Public ReadOnly Property BASEADRSFUNCTION_Row As BASEADRSFUNCTIONTable.BASEADRSFUNCTIONRow
          Get
            ' This is the same look-up-or-create pattern for BASEADRSFUNCTION, so reading it on a
            ' record without a matching child adds one to that table.
            Dim tBASEADRSFUNCTIONTable As BASEADRSFUNCTIONTable = GetSafeChildTableProperties("BASEADRSFUNCTION")
            Dim c As ModelRowCollection = tBASEADRSFUNCTIONTable.IndexContainer.GetIndex({tBASEADRSFUNCTIONTable.REFPKEYColumn})(PKEY)
            If c.Count <> 0 Then
              Return DirectCast(c(0), BASEADRSFUNCTIONTable.BASEADRSFUNCTIONRow)
            Else
              Dim result As BASEADRSFUNCTIONTable.BASEADRSFUNCTIONRow = DirectCast(tBASEADRSFUNCTIONTable.NewRow, BASEADRSFUNCTIONTable.BASEADRSFUNCTIONRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = Me.PKEY
              tBASEADRSFUNCTIONTable.AddRow(result)
              Return result
            End If

          End Get
        End Property

        ''' <summary>
        ''' The getter returns the child's VALUEDB. The setter writes both VALUEDB and VALUE, but
        ''' only when the comparison finds them different, exactly as for ADDADRSFUNCTION.
        ''' </summary>
        Public Property BASEADRSFUNCTION As String
          Get
            Return BASEADRSFUNCTION_Row.VALUEDB
          End Get
          Set(value As String)
            With BASEADRSFUNCTION_Row
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the BASEADRSFUNCTION child's VALUE, which the setter above keeps equal to
        ''' VALUEDB after each change made through it.
        ''' </summary>
        Public ReadOnly Property BASEADRSFUNCTION_DESC As String
          Get
            Return BASEADRSFUNCTION_Row.VALUE
          End Get
        End Property

#End Region 'Rows
      End Class
    End Class

#End Region 'Tables and Rows

    '-----------------------------------------------------------------------------------------------------------

    Public Class ADDADRSFUNCTIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '-----------------------------------------------------------------------------------------------------------

#Region "Columns"
      ''' <summary>
      ''' The ADDADRSFUNCTION property table has eight columns: a PKEY primary key, REFPKEY pointing
      ''' at the owning FRMOST03ST01 row, IDX, and five string value columns. The view maps only
      ''' those five value columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Registers the eight columns in declaration order. Both constructors call this before
      ''' InitClass.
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

#End Region 'Columns

      '-----------------------------------------------------------------------------------------------------------

#Region "Constructors and Clone"

      ''' <summary>
      ''' This bare constructor is used by Clone. It adds columns but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADDADRSFUNCTION")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes the owning FRMOST03ST01Table to the base with the name ADDADRSFUNCTION. That name
      ''' is the key used by CreateColumns, the relation setup and GetSafeChildTableProperties.
      ''' </summary>
      Public Sub New(parentTable As FRMOST03ST01Table)
        MyBase.New("ADDADRSFUNCTION", parentTable)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes a parentless copy built by the bare constructor to InitClone and returns the
      ''' result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADDADRSFUNCTIONTable)

      End Function
#End Region 'Constructors and Clone

      '-----------------------------------------------------------------------------------------------------------

#Region "NewRow"

      ''' <summary>
      ''' Seeds the primary key column with RowIdentifier for each new row. The look-up-or-create
      ''' properties on FRMOST03ST01Row then assign their own GUID to PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADDADRSFUNCTIONTable.ADDADRSFUNCTIONRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ADDADRSFUNCTIONTable.ADDADRSFUNCTIONRow)

        End Get
      End Property

      ''' <summary>
      ''' Marks this table as a Properties table, unlike the parent, which reports SubTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Properties
        End Get
      End Property
#End Region 'NewRow

      '-----------------------------------------------------------------------------------------------------------

#Region "Rows"
      ''' <summary>
      ''' This typed row class exposes the eight ADDADRSFUNCTION columns. Each accessor casts
      ''' _container to ADDADRSFUNCTIONTable, so the row must live in a table of that type.
      ''' </summary>
      Public Class ADDADRSFUNCTIONRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ADDADRSFUNCTIONTable)
          MyBase.New(table)

        End Sub

        '-----------------------------------------------------------------------------------------------------------
        Public Property PKEY() As String
          Get
            ' DirectCast raises InvalidCastException if _container is not an ADDADRSFUNCTIONTable.
            ' The same holds for every accessor in this class.
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, ADDADRSFUNCTIONTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            [Set](Of Integer)(DirectCast(_container, ADDADRSFUNCTIONTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column that FRMOST03ST01Row.ADDADRSFUNCTION compares against and returns,
        ''' so writing here directly bypasses the VALUE update that the parent-row setter performs.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSFUNCTIONTable).VALUEDBColumn, Value)
          End Set
        End Property


#End Region 'Rows
      End Class
    End Class

    '-----------------------------------------------------------------------------------------------------------

    Public Class ADDADRSRELATIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '-----------------------------------------------------------------------------------------------------------

#Region "Columns"
      ''' <summary>
      ''' The ADDADRSRELATION property table has the same eight columns as ADDADRSFUNCTION plus
      ''' VALUE1 to VALUE8, sixteen in all. The extra eight are the ones the parent-row setter
      ''' clears on change.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2")
      Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
      Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4")
      Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5")
      Public ReadOnly VALUE6Column As New ModelColumn(Of String)("VALUE6")
      Public ReadOnly VALUE7Column As New ModelColumn(Of String)("VALUE7")
      Public ReadOnly VALUE8Column As New ModelColumn(Of String)("VALUE8")

      ''' <summary>
      ''' Registers the columns in declaration order. Each of VALUE1 to VALUE8 receives its
      ''' ColFunction tag right after it is added.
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
        ' Each extra column gets its own value under the extended-property key ColFunction. The
        ' view's VALUE1 to VALUE8 columns wrap these same column objects, so the tags stay
        ' attached to what the view exposes.
        VALUE1Column.ExtendedProperties("ColFunction") = "DESCBW"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "BIDI"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "ICOIDX"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "ICOREV"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "EQAL"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "UP"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "DOWN"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "DIRECT"
      End Sub

#End Region 'Columns

      '-----------------------------------------------------------------------------------------------------------

#Region "Constructors and Clone"

      ''' <summary>
      ''' This bare constructor is used by Clone, and it applies the ColFunction tags through
      ''' AddColumns as well.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADDADRSRELATION")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers the table under the name ADDADRSRELATION with the owning FRMOST03ST01Table as
      ''' parent. Code in the parent reaches this table by that name.
      ''' </summary>
      Public Sub New(parentTable As FRMOST03ST01Table)
        MyBase.New("ADDADRSRELATION", parentTable)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes a parentless instance built by the bare constructor to InitClone and returns the
      ''' result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADDADRSRELATIONTable)

      End Function
#End Region 'Constructors and Clone

      '-----------------------------------------------------------------------------------------------------------

#Region "NewRow"

      ''' <summary>
      ''' Seeds the primary key from RowIdentifier, as in the other two child tables.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADDADRSRELATIONTable.ADDADRSRELATIONRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(ADDADRSRELATIONTable.ADDADRSRELATIONRow)

        End Get
      End Property

      ''' <summary>
      ''' Reports Properties, the same kind as the other two child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Properties
        End Get
      End Property
#End Region 'NewRow

      '-----------------------------------------------------------------------------------------------------------

#Region "Rows"
      ''' <summary>
      ''' This typed row class exposes all sixteen ADDADRSRELATION columns through casts of
      ''' _container to ADDADRSRELATIONTable.
      ''' </summary>
      Public Class ADDADRSRELATIONRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As ADDADRSRELATIONTable)
          MyBase.New(table)

        End Sub

        '-----------------------------------------------------------------------------------------------------------
        Public Property PKEY() As String
          Get
            ' Each accessor casts _container to ADDADRSRELATIONTable, so a row in any other
            ' container raises InvalidCastException on first access.
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, ADDADRSRELATIONTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            [Set](Of Integer)(DirectCast(_container, ADDADRSRELATIONTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUEDBColumn, Value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE8 hold data that FRMOST03ST01Row.ADDADRSRELATION resets to Nothing
        ''' whenever VALUEDB changes through that setter. Writes made here directly are not reset by
        ''' anything in this class.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE1Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE1Column, Value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE2Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE2Column, Value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE3Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE3Column, Value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE4Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE4Column, Value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE5Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE5Column, Value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE6Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE6Column, Value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE7Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE7Column, Value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return [Get](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE8Column)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, ADDADRSRELATIONTable).VALUE8Column, Value)
          End Set
        End Property


#End Region 'Rows
      End Class
    End Class

    '-----------------------------------------------------------------------------------------------------------

    Public Class BASEADRSFUNCTIONTable
      Inherits ObroFen.Data.Specialized.ModelTable

      '-----------------------------------------------------------------------------------------------------------

#Region "Columns"
      ''' <summary>
      ''' BASEADRSFUNCTION uses the same eight-column layout as ADDADRSFUNCTION, with PKEY as
      ''' primary key and REFPKEY pointing at the owning FRMOST03ST01 row.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Registers the eight columns in declaration order, before InitClass in both constructors.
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

#End Region 'Columns

      '-----------------------------------------------------------------------------------------------------------

#Region "Constructors and Clone"

      ''' <summary>
      ''' This bare constructor is used by Clone: it adds columns but sets no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BASEADRSFUNCTION")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers the table under the name BASEADRSFUNCTION. CreateColumns and the parent row's
      ''' BASEADRSFUNCTION_Row look it up by that name.
      ''' </summary>
      Public Sub New(parentTable As FRMOST03ST01Table)
        MyBase.New("BASEADRSFUNCTION", parentTable)

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes a parentless copy to InitClone and returns the result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BASEADRSFUNCTIONTable)

      End Function
#End Region 'Constructors and Clone

      '-----------------------------------------------------------------------------------------------------------

#Region "NewRow"

      ''' <summary>
      ''' Seeds the primary key with RowIdentifier before any caller overrides PKEY.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BASEADRSFUNCTIONTable.BASEADRSFUNCTIONRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BASEADRSFUNCTIONTable.BASEADRSFUNCTIONRow)

        End Get
      End Property

      ''' <summary>
      ''' Reports Properties, matching the other two child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Properties
        End Get
      End Property
#End Region 'NewRow

      '-----------------------------------------------------------------------------------------------------------

#Region "Rows"
      ''' <summary>
      ''' This typed row class exposes the eight BASEADRSFUNCTION columns through casts of
      ''' _container to BASEADRSFUNCTIONTable.
      ''' </summary>
      Public Class BASEADRSFUNCTIONRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As BASEADRSFUNCTIONTable)
          MyBase.New(table)

        End Sub

        '-----------------------------------------------------------------------------------------------------------
        Public Property PKEY() As String
          Get
            ' DirectCast here requires the row to belong to a BASEADRSFUNCTIONTable. Any other
            ' container raises InvalidCastException.
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).PKEYColumn, Value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).REFPKEYColumn, Value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, BASEADRSFUNCTIONTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            [Set](Of Integer)(DirectCast(_container, BASEADRSFUNCTIONTable).IDXColumn, Value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEColumn, Value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEFICColumn, Value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEQMODEColumn, Value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            [Set](Of String)(DirectCast(_container, BASEADRSFUNCTIONTable).VALUEDBColumn, Value)
          End Set
        End Property


#End Region 'Rows
      End Class
    End Class

    '-----------------------------------------------------------------------------------------------------------

#Region "RowViews"
    Partial Public Class FRMOST03ST01RowView
      Inherits ObroFen.Data.ModelRowView

      '-----------------------------------------------------------------------------------------------------------

      <System.ComponentModel.DisplayName("ADDADRSFUNCTION_DESC")>
      Public Property ADDADRSFUNCTION_VALUE As String
        Get
          ' Each row-view property reads and writes through the matching view column, which it
          ' fetches by casting _container to FRMOST03ST01View. The DisplayName attributes label
          ' VALUE columns as ..._DESC and VALUEDB columns with the bare table name. This matches
          ' how FRMOST03ST01Row pairs ADDADRSFUNCTION with VALUEDB and ADDADRSFUNCTION_DESC with
          ' VALUE.
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEColumn)
        End Get
        Set(Value As String)
          ' This writes only the VALUE column through the view. It does not go through
          ' FRMOST03ST01Row's setter, so VALUEDB is not changed by this code.
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSFUNCTION_VALUEFIC")>
      Public Property ADDADRSFUNCTION_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSFUNCTION_VALUEQMODE")>
      Public Property ADDADRSFUNCTION_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSFUNCTION_VALUEINFOCONDPARAM")>
      Public Property ADDADRSFUNCTION_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled ADDADRSFUNCTION, this property maps to VALUEDB, the same column that
      ''' FRMOST03ST01Row.ADDADRSFUNCTION returns. A write here is not copied into VALUE by this
      ''' code.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADDADRSFUNCTION")>
      Public Property ADDADRSFUNCTION_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSFUNCTION_VALUEDBColumn, Value)
        End Set
      End Property


      ''' <summary>
      ''' Labelled ADDADRSRELATION_DESC, this maps to the child's VALUE column, the one
      ''' FRMOST03ST01Row.ADDADRSRELATION_DESC returns.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADDADRSRELATION_DESC")>
      Public Property ADDADRSRELATION_VALUE As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUEFIC")>
      Public Property ADDADRSRELATION_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUEQMODE")>
      Public Property ADDADRSRELATION_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUEINFOCONDPARAM")>
      Public Property ADDADRSRELATION_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Writes VALUEDB directly through the view column. This path does not run
      ''' FRMOST03ST01Row.ADDADRSRELATION, so changing the value here neither updates VALUE nor
      ''' clears VALUE1 to VALUE8 in this code.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADDADRSRELATION")>
      Public Property ADDADRSRELATION_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUEDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 to VALUE8 keep their own names as display names, unlike VALUE and VALUEDB, which
      ''' are relabelled.
      ''' </summary>
      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE1")>
      Public Property ADDADRSRELATION_VALUE1 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE1Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE1Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE2")>
      Public Property ADDADRSRELATION_VALUE2 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE2Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE2Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE3")>
      Public Property ADDADRSRELATION_VALUE3 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE3Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE3Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE4")>
      Public Property ADDADRSRELATION_VALUE4 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE4Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE4Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE5")>
      Public Property ADDADRSRELATION_VALUE5 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE5Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE5Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE6")>
      Public Property ADDADRSRELATION_VALUE6 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE6Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE6Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE7")>
      Public Property ADDADRSRELATION_VALUE7 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE7Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE7Column, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ADDADRSRELATION_VALUE8")>
      Public Property ADDADRSRELATION_VALUE8 As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE8Column)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).ADDADRSRELATION_VALUE8Column, Value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled BASEADRSFUNCTION_DESC, this maps to the child's VALUE column in the
      ''' BASEADRSFUNCTION group.
      ''' </summary>
      <System.ComponentModel.DisplayName("BASEADRSFUNCTION_DESC")>
      Public Property BASEADRSFUNCTION_VALUE As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BASEADRSFUNCTION_VALUEFIC")>
      Public Property BASEADRSFUNCTION_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEFICColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEFICColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BASEADRSFUNCTION_VALUEQMODE")>
      Public Property BASEADRSFUNCTION_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEQMODEColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEQMODEColumn, Value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BASEADRSFUNCTION_VALUEINFOCONDPARAM")>
      Public Property BASEADRSFUNCTION_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled BASEADRSFUNCTION, this maps to VALUEDB. Writing here skips the compare-and-copy
      ''' into VALUE that FRMOST03ST01Row.BASEADRSFUNCTION performs.
      ''' </summary>
      <System.ComponentModel.DisplayName("BASEADRSFUNCTION")>
      Public Property BASEADRSFUNCTION_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEDBColumn)
        End Get
        Set(Value As String)
          [Set](DirectCast(_container, FRMOST03ST01View).BASEADRSFUNCTION_VALUEDBColumn, Value)
        End Set
      End Property

    End Class
#End Region 'RowViews
  End Class

End Namespace
