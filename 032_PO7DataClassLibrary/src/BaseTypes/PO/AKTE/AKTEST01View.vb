' Defines a model view that joins a master table with two child tables, exposing their columns
' side by side as one row view. AKTEST01Table is built under an AKTE table. It adds its own
' columns, creates the AMTAZID and AMTLAND child tables, and then links its PKEY to each child's
' REFPKEY. Typed rows read and write through the column objects their table owns. AKTEST01Row
' finds, or creates on first read, the child row whose REFPKEY matches its own PKEY. The view's
' CreateColumns wraps selected table columns under prefixed names, and AKTEST01RowView reads and
' writes rows through those wrappers.
Option Strict Off
Option Explicit On
Option Infer Off

Imports ObroFen.Data  
Imports ObroFen.Data.Generic  
Imports ObroFen.Data.Specialized  
Imports ObroFen.Collections.Generic  
Imports ObroFen.ValueConverter  
Imports ObroFen.Interfaces  
Imports ObroFen.Common.CommonFunctions


Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEST01View
  Inherits ObroFen.Data.Specialized.ModelView

#Region "basic functions"

  ''' <summary>
  ''' All five constructors pass the same view name; they differ only in the parent they filter
  ''' under. This one has no parent row and covers the whole table, and CreateView uses it when
  ''' parentRow is Nothing.
  ''' </summary>
  Public Sub New(ByVal mt As AKTEST01Table)
    MyBase.New("AKTE_AKTEST01", mt)
  End Sub


  ''' <summary>
  ''' Accepts a parent from the AKTE level, either as a row view or as a raw table row, together
  ''' with the relation that filters this view's rows under it.
  ''' </summary>
  Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST01", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST01", parentRow, relation)
  End Sub


  ''' <summary>
  ''' Same as the AKTE-level overloads, but the parent comes from this same AKTEST01 level, as a row
  ''' view or a raw table row. CreateView reaches these when it is handed a row of this type.
  ''' </summary>
  Public Sub New(ByVal parentRow As AKTEST01RowView, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST01", parentRow, relation)
  End Sub


  Public Sub New(parentRow As AKTEST01Table.AKTEST01Row, ByVal relation As ModelRelation)
    MyBase.New("AKTE_AKTEST01", parentRow, relation)
  End Sub


  ''' <summary>
  ''' Builds the flat column set that AKTEST01RowView reads and writes. Each view column wraps
  ''' exactly one column of one of the three tables, and is added to Columns right after it is
  ''' created, so the order in Columns follows the order of the statements below.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    ' The three tables are fetched by the names their constructors register: "AKTEST01", "AMTAZID"
    ' and "AMTLAND". The CType casts fail at run time if a name resolves to a table of a different
    ' type.
    Dim p_AKTEST01 As AKTEST01Table = CType(Tables("AKTEST01"), AKTEST01Table)
    Dim p_AMTAZID As AMTAZIDTable = CType(Tables("AMTAZID"), AMTAZIDTable)
    Dim p_AMTLAND As AMTLANDTable = CType(Tables("AMTLAND"), AMTLANDTable)

    ' View column names follow the pattern TABLE_COLUMN; for example, AMTAZDAT of AKTEST01 becomes
    ' "AKTEST01_AMTAZDAT". This keeps names unique although both child tables have columns called
    ' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
    _AKTEST01_AMTAZDATColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST01_AMTAZDAT", p_AKTEST01.AMTAZDATColumn)
    Columns.Add(CType(_AKTEST01_AMTAZDATColumn, ModelColumn))
    _AKTEST01_AMTAZColumn = New ModelColumn(Of String, String)("AKTEST01_AMTAZ", p_AKTEST01.AMTAZColumn)
    Columns.Add(CType(_AKTEST01_AMTAZColumn, ModelColumn))
    _AMTAZID_VALUEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUE", p_AMTAZID.VALUEColumn)
    Columns.Add(CType(_AMTAZID_VALUEColumn, ModelColumn))
    _AMTAZID_VALUEFICColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEFIC", p_AMTAZID.VALUEFICColumn)
    Columns.Add(CType(_AMTAZID_VALUEFICColumn, ModelColumn))
    _AMTAZID_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEQMODE", p_AMTAZID.VALUEQMODEColumn)
    Columns.Add(CType(_AMTAZID_VALUEQMODEColumn, ModelColumn))
    _AMTAZID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEINFOCONDPARAM", p_AMTAZID.VALUEINFOCONDPARAMColumn)
    Columns.Add(CType(_AMTAZID_VALUEINFOCONDPARAMColumn, ModelColumn))
    _AMTAZID_VALUEDBColumn = New ModelColumn(Of String, String)("AMTAZID_VALUEDB", p_AMTAZID.VALUEDBColumn)
    Columns.Add(CType(_AMTAZID_VALUEDBColumn, ModelColumn))
    _AMTAZID_VALUE1Column = New ModelColumn(Of String, String)("AMTAZID_VALUE1", p_AMTAZID.VALUE1Column)
    Columns.Add(CType(_AMTAZID_VALUE1Column, ModelColumn))
    _AMTAZID_VALUE2Column = New ModelColumn(Of String, String)("AMTAZID_VALUE2", p_AMTAZID.VALUE2Column)
    Columns.Add(CType(_AMTAZID_VALUE2Column, ModelColumn))
    _AMTAZID_VALUE3Column = New ModelColumn(Of String, String)("AMTAZID_VALUE3", p_AMTAZID.VALUE3Column)
    Columns.Add(CType(_AMTAZID_VALUE3Column, ModelColumn))
    ' VALUE4 and VALUE5 are stored as strings in AMTAZIDTable but are exposed here as Boolean,
    ' converted through a StringBooleanConverter. Code that uses AMTAZIDRow.VALUE4 sees a String,
    ' while the row view's AMTAZID_VALUE4 is a Boolean.
    _AMTAZID_VALUE4Column = New ModelColumn(Of Boolean, String)("AMTAZID_VALUE4", p_AMTAZID.VALUE4Column, New StringBooleanConverter(), False)
    Columns.Add(CType(_AMTAZID_VALUE4Column, ModelColumn))
    _AMTAZID_VALUE5Column = New ModelColumn(Of Boolean, String)("AMTAZID_VALUE5", p_AMTAZID.VALUE5Column, New StringBooleanConverter(), False)
    Columns.Add(CType(_AMTAZID_VALUE5Column, ModelColumn))
    ' AMTLANDTable has no VALUE1 to VALUE5 columns, so only five view columns come from it,
    ' against ten from AMTAZID.
    _AMTLAND_VALUEColumn = New ModelColumn(Of String, String)("AMTLAND_VALUE", p_AMTLAND.VALUEColumn)
    Columns.Add(CType(_AMTLAND_VALUEColumn, ModelColumn))
    _AMTLAND_VALUEFICColumn = New ModelColumn(Of String, String)("AMTLAND_VALUEFIC", p_AMTLAND.VALUEFICColumn)
    Columns.Add(CType(_AMTLAND_VALUEFICColumn, ModelColumn))
    _AMTLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("AMTLAND_VALUEQMODE", p_AMTLAND.VALUEQMODEColumn)
    Columns.Add(CType(_AMTLAND_VALUEQMODEColumn, ModelColumn))
    _AMTLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("AMTLAND_VALUEINFOCONDPARAM", p_AMTLAND.VALUEINFOCONDPARAMColumn)
    Columns.Add(CType(_AMTLAND_VALUEINFOCONDPARAMColumn, ModelColumn))
    _AMTLAND_VALUEDBColumn = New ModelColumn(Of String, String)("AMTLAND_VALUEDB", p_AMTLAND.VALUEDBColumn)
    Columns.Add(CType(_AMTLAND_VALUEDBColumn, ModelColumn))

  End Sub


  ''' <summary>
  ''' Master table of this view. It owns the column objects its rows index by, and it is the parent
  ''' of the AMTAZID and AMTLAND tables. Its rows carry accessors that reach into those child
  ''' tables.
  ''' </summary>
  Public Class AKTEST01Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEY is the only column in this table declared with IsPKey = True. The child tables store
    ''' this value in their REFPKEY to point back at the owning row.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
    Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly AMTAZDATColumn As New ModelColumn(Of DateTime)("AMTAZDAT", DateTime.MinValue)
    Public ReadOnly AMTAZColumn As New ModelColumn(Of String)("AMTAZ", Nothing)

#Region "Table basic functions"

    ''' <summary>
    ''' Used by Clone. Unlike the public constructor, it adds columns but creates no child tables
    ''' and no relations.
    ''' </summary>
    Protected Sub New()
      MyBase.New("AKTEST01")
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' The order matters. AddColumns must run before CreateRelation, which looks up PKEY in
    ''' Columns. CreateChildTables must also run first, because each relation finds its child table
    ''' by the name that table registered. InitClass runs last, once columns, children and relations
    ''' are in place.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)
      MyBase.New("AKTEST01", parentTable)
      AddColumns()
      CreateChildTables()

      ' Links this table's PKEY to the REFPKEY of each child table. These are the same two columns
      ' that AMTAZID_Row and AMTLAND_Row match through the child index.
      CreateRelation("AKTEST01_AMTAZID", MyBase.Columns.Column("PKEY"), MyBase.Column("AMTAZID", "REFPKEY"), True)
      CreateRelation("AKTEST01_AMTLAND", MyBase.Columns.Column("PKEY"), MyBase.Column("AMTLAND", "REFPKEY"), True)

      InitClass()
    End Sub

    ''' <summary>
    ''' InitClone receives an instance built by the protected parameterless constructor, which
    ''' carries this table's columns but no child tables or relations of its own.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New AKTEST01Table)
    End Function


    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
      Columns.Add(AMTAZDATColumn)
      Columns.Add(AMTAZColumn)
    End Sub


    ''' <summary>
    ''' Each child is constructed with Me as its parent table. That constructor call is how the
    ''' child becomes known here; the local variables are not used afterwards, and the relation
    ''' calls in the constructor reach the children by name.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      Dim AMTAZID As New AMTAZIDTable(Me)
      Dim AMTLAND As New AMTLANDTable(Me)
    End Sub


#End Region

    ''' <summary>
    ''' Chooses the view constructor that matches the runtime type of parentRow. A Nothing parentRow
    ''' gives an unfiltered view over this table. Any parent type not listed is passed to the base
    ''' implementation unchanged.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

      If IsNothing(parentRow) Then
        Return New AKTEST01View(Me)
      ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
        Return New AKTEST01View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
      ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
        Return New AKTEST01View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
      ElseIf TypeOf parentRow Is AKTEST01View.AKTEST01RowView Then
        Return New AKTEST01View(CType(parentRow, AKTEST01View.AKTEST01RowView), parentRelation)
      ElseIf TypeOf parentRow Is AKTEST01View.AKTEST01Table.AKTEST01Row Then
        Return New AKTEST01View(CType(parentRow, AKTEST01View.AKTEST01Table.AKTEST01Row), parentRelation)
      End If
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function


#Region "ROW initialisation"

    ''' <summary>
    ''' Seeds the primary key of every new row with the row's RowIdentifier. PKEYColumn is the only
    ''' IsPKey column, so a row from NewRow already has a PKEY before the caller sets anything.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every row this table creates passes through InitRow, so a row built here never starts with
    ''' an empty key.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New AKTEST01Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AKTEST01Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.StandardMasterTable
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Typed row of the master table. Each accessor casts _container to AKTEST01Table, so a row
    ''' only works while its container is that table type.
    ''' </summary>
    Public Class AKTEST01Row
      Inherits ObroFen.Data.ModelRow

      '######### Basic Row Functions: Constructor

#Region "Row: basic functions and constructor"

      Public Sub New(table As AKTEST01Table)
        MyBase.New(table)
      End Sub

#End Region


      Public Property PKEY() As String
        Get
          ' Get and Set take the column object owned by the container table, rather than a name,
          ' so the same pattern repeats for every column below.
          Return Me.Get(CType(Me._container, AKTEST01Table).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AKTEST01Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER() As String
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).USERDATZUIDBERColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AKTEST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER() As String
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).USERDATAENIDBERColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AKTEST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AKTEST01Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN() As String
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).REFPKEYMAINColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AKTEST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, AKTEST01Table).IDXColumn, value)
        End Set
      End Property

      Public Property AMTAZDAT() As DateTime
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).AMTAZDATColumn)
        End Get
        Set(value As DateTime)
          Me.Set(CType(Me._container, AKTEST01Table).AMTAZDATColumn, value)
        End Set
      End Property

      Public Property AMTAZ() As String
        Get
          Return Me.Get(CType(Me._container, AKTEST01Table).AMTAZColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AKTEST01Table).AMTAZColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Returns the single AMTAZID child row for this row, looked up by REFPKEY = PKEY. Reading it
      ''' has a side effect: if no child row exists yet, one is created and added to the child
      ''' table.
      ''' </summary>
      Public ReadOnly Property AMTAZID_Row As AMTAZIDTable.AMTAZIDRow
        Get
          Dim ctRow As AMTAZIDTable = CType(GetSafeChildTableProperties("AMTAZID"), AMTAZIDTable)
          ' Option Infer Off makes rowParent an Object, so .Count and rowParent(0) below are
          ' late-bound calls, which only compile because Option Strict is Off.
          Dim rowParent = ctRow.IndexContainer.GetIndex(New ModelColumn() {ctRow.REFPKEYColumn}).Rows(PKEY)

          ' With Option Strict Off, a nonzero Count converts to True. When several child rows
          ' share this REFPKEY, only the first one in the index is returned and the others are
          ' ignored.
          If rowParent.Count Then
            Return CType(rowParent(0), AMTAZIDTable.AMTAZIDRow)
          End If

          ' NewRow first sets PKEY to the RowIdentifier through InitRow, and this line then
          ' replaces it with a new GUID formatted as 32 hex digits with no hyphens. Setting
          ' REFPKEY to this row's PKEY before AddRow means the next read finds the row through the
          ' index instead of creating another one.
          Dim retRow As AMTAZIDTable.AMTAZIDRow = CType(ctRow.NewRow(), AMTAZIDTable.AMTAZIDRow)
          retRow.PKEY = Guid.NewGuid.ToString("N")
          retRow.REFPKEY = PKEY
          ctRow.AddRow(CType(retRow, ModelRowBase))
          Return retRow
        End Get
      End Property

      ''' <summary>
      ''' The stored code of the AMTAZID child comes from VALUEDB, and the text read by AMTAZID_DESC
      ''' comes from VALUE. Reading either one can create the child row.
      ''' </summary>
      Public Property AMTAZID As String
        Get
          Return Me.AMTAZID_Row.VALUEDB
        End Get
        Set(ByVal Value As String)
          With AMTAZID_Row
            ' The write is skipped when Compare.String reports the stored and new values as equal,
            ' so VALUE1 to VALUE5 survive a reassignment of the same code. For example, with
            ' VALUEDB "A", setting "A" changes nothing. Setting "B" writes "B" to both VALUEDB and
            ' VALUE and clears VALUE1 to VALUE5 to Nothing.
            If Not (Compare.String(.VALUEDB, Value)) Then
              .VALUEDB = Value
              .VALUE = Value

              .VALUE1 = Nothing
              .VALUE2 = Nothing
              .VALUE3 = Nothing
              .VALUE4 = Nothing
              .VALUE5 = Nothing
            End If
          End With
        End Set
      End Property


      ''' <summary>
      ''' Equals the code after every change made through the AMTAZID setter, because that setter
      ''' writes the same value to VALUE and VALUEDB. It only differs once something writes VALUE
      ''' directly.
      ''' </summary>
      Public ReadOnly Property AMTAZID_DESC As String
        Get
          Return Me.AMTAZID_Row.VALUE
        End Get
      End Property


      ''' <summary>
      ''' Same find-or-create lookup as AMTAZID_Row, against the AMTLAND child table. Reading it
      ''' adds a row with a new GUID key when no row matches this PKEY.
      ''' </summary>
      Public ReadOnly Property AMTLAND_Row As AMTLANDTable.AMTLANDRow
        Get
          Dim ctRow As AMTLANDTable = CType(GetSafeChildTableProperties("AMTLAND"), AMTLANDTable)
          Dim rowParent = ctRow.IndexContainer.GetIndex(New ModelColumn() {ctRow.REFPKEYColumn}).Rows(PKEY)

          If rowParent.Count Then
            Return CType(rowParent(0), AMTLANDTable.AMTLANDRow)
          End If

          Dim retRow As AMTLANDTable.AMTLANDRow = CType(ctRow.NewRow(), AMTLANDTable.AMTLANDRow)
          retRow.PKEY = Guid.NewGuid.ToString("N")
          retRow.REFPKEY = PKEY
          ctRow.AddRow(CType(retRow, ModelRowBase))
          Return retRow
        End Get
      End Property

      Public Property AMTLAND As String
        Get
          Return Me.AMTLAND_Row.VALUEDB
        End Get
        Set(ByVal Value As String)
          ' Like the AMTAZID setter, it writes only when the value differs. AMTLAND rows have no
          ' VALUE1 to VALUE5, so nothing is cleared here.
          With AMTLAND_Row
            If Not (Compare.String(.VALUEDB, Value)) Then
              .VALUEDB = Value
              .VALUE = Value

            End If
          End With
        End Set
      End Property


      Public ReadOnly Property AMTLAND_DESC As String
        Get
          Return Me.AMTLAND_Row.VALUE
        End Get
      End Property

    End Class

  End Class

#Region "Subtables"



  ''' <summary>
  ''' Child table under AKTEST01Table. Its rows point back to a master row through REFPKEY. Besides
  ''' the VALUE fields, it carries five extra columns tagged through ExtendedProperties.
  ''' </summary>
  Public Class AMTAZIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
    Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
    Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
    Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
    Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
    Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)

#Region "Table basic functions"

    Protected Sub New()
      MyBase.New("AMTAZID")
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Registers the table under the name "AMTAZID" with its parent. The parent's constructor uses
    ''' that name to attach the REFPKEY relation, so this constructor creates no relations itself.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEST01Table)
      MyBase.New("AMTAZID", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New AMTAZIDTable)
    End Function


    ''' <summary>
    ''' VALUE1 to VALUE5 each get a distinct "ColFunction" entry in ExtendedProperties, set right
    ''' after the column is added. The other columns get no entry.
    ''' </summary>
    Protected Sub AddColumns()
      Dim column As ModelColumn

      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)
      Columns.Add(VALUE1Column)
      ' The single column variable is reused for each tagged column only to reach its
      ' ExtendedProperties; the tag is set on the field's own column object.
      column = VALUE1Column
      column.ExtendedProperties("ColFunction") = "REFCAP"
      Columns.Add(VALUE2Column)
      column = VALUE2Column
      column.ExtendedProperties("ColFunction") = "DATCAP"
      Columns.Add(VALUE3Column)
      column = VALUE3Column
      column.ExtendedProperties("ColFunction") = "TOOLTIP"
      Columns.Add(VALUE4Column)
      column = VALUE4Column
      column.ExtendedProperties("ColFunction") = "WITHREF"
      Columns.Add(VALUE5Column)
      column = VALUE5Column
      column.ExtendedProperties("ColFunction") = "WITHDATE"
    End Sub

#End Region

#Region "ROW initialisation"

    ''' <summary>
    ''' Same key seeding as the master table. AMTAZID_Row overwrites the seeded PKEY with a GUID
    ''' right after NewRow.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New AMTAZIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AMTAZIDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.StandardSubTable
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Typed row of AMTAZIDTable. Every accessor casts _container to AMTAZIDTable. VALUE4 and
    ''' VALUE5 are Strings here even though the view exposes them as Boolean.
    ''' </summary>
    Public Class AMTAZIDRow
      Inherits ObroFen.Data.ModelRow

      '######### Basic Row Functions: Constructor

#Region "Row: basic functions and constructor"

      Public Sub New(table As AMTAZIDTable)
        MyBase.New(table)
      End Sub

#End Region


      Public Property PKEY() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, AMTAZIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUE3Column, value)
        End Set
      End Property

      Public Property VALUE4() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUE4Column, value)
        End Set
      End Property

      Public Property VALUE5() As String
        Get
          Return Me.Get(CType(Me._container, AMTAZIDTable).VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTAZIDTable).VALUE5Column, value)
        End Set
      End Property


    End Class

  End Class


  ''' <summary>
  ''' Second child table under AKTEST01Table, with the same key layout as AMTAZIDTable but without
  ''' VALUE1 to VALUE5 and without ExtendedProperties tags.
  ''' </summary>
  Public Class AMTLANDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#Region "Table basic functions"

    Protected Sub New()
      MyBase.New("AMTLAND")
      AddColumns()
      InitClass()
    End Sub


    ''' <summary>
    ''' Registers the name "AMTLAND", which the parent's constructor and the view's CreateColumns
    ''' both use to find this table.
    ''' </summary>
    Public Sub New(ByVal parentTable As AKTEST01Table)
      MyBase.New("AMTLAND", parentTable)
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New AMTLANDTable)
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

#End Region

#Region "ROW initialisation"

    ''' <summary>
    ''' Seeds PKEY with the RowIdentifier. AMTLAND_Row replaces it with a GUID when it creates the
    ''' row.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New AMTLANDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(AMTLANDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.StandardSubTable
      End Get
    End Property

#End Region

    ''' <summary>
    ''' Typed row of AMTLANDTable. Its accessors cast _container to AMTLANDTable, so the row must
    ''' live in that table.
    ''' </summary>
    Public Class AMTLANDRow
      Inherits ObroFen.Data.ModelRow

      '######### Basic Row Functions: Constructor

#Region "Row: basic functions and constructor"

      Public Sub New(table As AMTLANDTable)
        MyBase.New(table)
      End Sub

#End Region


      Public Property PKEY() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX() As Integer
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(CType(Me._container, AMTLANDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, AMTLANDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(CType(Me._container, AMTLANDTable).VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

#End Region

#End Region


  ''' <summary>
  ''' Backing fields for the view columns. In the code here, CreateColumns is the only place that
  ''' assigns them, and the read-only properties below return them unchanged.
  ''' </summary>
  Protected _AKTEST01_AMTAZDATColumn As ModelColumn(Of DateTime, DateTime)

  Protected _AKTEST01_AMTAZColumn As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUEColumn As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUEFICColumn As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUEQMODEColumn As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUEDBColumn As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUE1Column As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUE2Column As ModelColumn(Of String, String)

  Protected _AMTAZID_VALUE3Column As ModelColumn(Of String, String)

  ''' <summary>
  ''' The only view columns whose view-side type differs from the stored String type.
  ''' </summary>
  Protected _AMTAZID_VALUE4Column As ModelColumn(Of Boolean, String)

  Protected _AMTAZID_VALUE5Column As ModelColumn(Of Boolean, String)

  Protected _AMTLAND_VALUEColumn As ModelColumn(Of String, String)

  Protected _AMTLAND_VALUEFICColumn As ModelColumn(Of String, String)

  Protected _AMTLAND_VALUEQMODEColumn As ModelColumn(Of String, String)

  Protected _AMTLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

  Protected _AMTLAND_VALUEDBColumn As ModelColumn(Of String, String)


#Region "basic columns"

  ''' <summary>
  ''' Typed handles used by AKTEST01RowView. Each one returns the wrapper created in CreateColumns,
  ''' so these properties are only meaningful after CreateColumns has run.
  ''' </summary>
  Public ReadOnly Property AKTEST01_AMTAZDATColumn As ModelColumn(Of DateTime, DateTime)
    Get
      Return _AKTEST01_AMTAZDATColumn
    End Get
  End Property


  Public ReadOnly Property AKTEST01_AMTAZColumn As ModelColumn(Of String, String)
    Get
      Return _AKTEST01_AMTAZColumn
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUEColumn
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUEFICColumn
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUEQMODEColumn
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUEINFOCONDPARAMColumn
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUEDBColumn
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUE1Column As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUE1Column
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUE2Column As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUE2Column
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUE3Column As ModelColumn(Of String, String)
    Get
      Return _AMTAZID_VALUE3Column
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUE4Column As ModelColumn(Of Boolean, String)
    Get
      Return _AMTAZID_VALUE4Column
    End Get
  End Property


  Public ReadOnly Property AMTAZID_VALUE5Column As ModelColumn(Of Boolean, String)
    Get
      Return _AMTAZID_VALUE5Column
    End Get
  End Property


  Public ReadOnly Property AMTLAND_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _AMTLAND_VALUEColumn
    End Get
  End Property


  Public ReadOnly Property AMTLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _AMTLAND_VALUEFICColumn
    End Get
  End Property


  Public ReadOnly Property AMTLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _AMTLAND_VALUEQMODEColumn
    End Get
  End Property


  Public ReadOnly Property AMTLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _AMTLAND_VALUEINFOCONDPARAMColumn
    End Get
  End Property


  Public ReadOnly Property AMTLAND_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _AMTLAND_VALUEDBColumn
    End Get
  End Property

#End Region


#Region "ROW initialisation"

  ''' <summary>
  ''' Wraps each underlying table row in a row view bound to this view. The cast requires innerRow
  ''' to be an AKTEST01Row and fails at run time for any other row type.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New AKTEST01RowView(Me, CType(innerRow, AKTEST01Table.AKTEST01Row))
  End Function


  ''' <summary>
  ''' Reports the row view type, not the table row type. The table's own RowType reports
  ''' AKTEST01Row.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(AKTEST01RowView)
    End Get
  End Property

#End Region


  Partial Public Class AKTEST01RowView
    Inherits ModelRowView

    ''' <summary>
    ''' Every property of this row view casts _container to AKTEST01View and goes through the view's
    ''' typed column handles, so it reads and writes the wrapped table columns through the view
    ''' rather than touching table rows directly.
    ''' </summary>
    <System.ComponentModel.DisplayName("AMTAZDAT")>
    Public Overloads Property AKTEST01_AMTAZDAT As DateTime
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AKTEST01_AMTAZDATColumn)
      End Get
      Set(value As DateTime)
        Me.Set(CType(Me._container, AKTEST01View).AKTEST01_AMTAZDATColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZ")>
    Public Overloads Property AKTEST01_AMTAZ As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AKTEST01_AMTAZColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AKTEST01_AMTAZColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The display name mirrors the table row's naming. The VALUE column is labelled AMTAZID_DESC,
    ''' just as AKTEST01Row.AMTAZID_DESC returns VALUE.
    ''' </summary>
    <System.ComponentModel.DisplayName("AMTAZID_DESC")>
    Public Overloads Property AMTAZID_VALUE As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUEFIC")>
    Public Overloads Property AMTAZID_VALUEFIC As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUEQMODE")>
    Public Overloads Property AMTAZID_VALUEQMODE As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUEINFOCONDPARAM")>
    Public Overloads Property AMTAZID_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB is labelled plain "AMTAZID", matching AKTEST01Row.AMTAZID, whose getter returns
    ''' VALUEDB.
    ''' </summary>
    <System.ComponentModel.DisplayName("AMTAZID")>
    Public Overloads Property AMTAZID_VALUEDB As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUEDBColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUE1")>
    Public Overloads Property AMTAZID_VALUE1 As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUE1Column)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUE1Column, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUE2")>
    Public Overloads Property AMTAZID_VALUE2 As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUE2Column)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUE2Column, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUE3")>
    Public Overloads Property AMTAZID_VALUE3 As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUE3Column)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUE3Column, value)
      End Set
    End Property

    ''' <summary>
    ''' Boolean here because the view column converts the stored string through
    ''' StringBooleanConverter. Writing True or False stores its string form in AMTAZIDRow.VALUE4.
    ''' </summary>
    <System.ComponentModel.DisplayName("AMTAZID_VALUE4")>
    Public Overloads Property AMTAZID_VALUE4 As Boolean
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUE4Column)
      End Get
      Set(value As Boolean)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUE4Column, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTAZID_VALUE5")>
    Public Overloads Property AMTAZID_VALUE5 As Boolean
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTAZID_VALUE5Column)
      End Get
      Set(value As Boolean)
        Me.Set(CType(Me._container, AKTEST01View).AMTAZID_VALUE5Column, value)
      End Set
    End Property

    ''' <summary>
    ''' Labelled AMTLAND_DESC for the same reason as AMTAZID_VALUE: it is the VALUE column that
    ''' AKTEST01Row.AMTLAND_DESC returns.
    ''' </summary>
    <System.ComponentModel.DisplayName("AMTLAND_DESC")>
    Public Overloads Property AMTLAND_VALUE As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTLAND_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTLAND_VALUEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTLAND_VALUEFIC")>
    Public Overloads Property AMTLAND_VALUEFIC As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTLAND_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTLAND_VALUEFICColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTLAND_VALUEQMODE")>
    Public Overloads Property AMTLAND_VALUEQMODE As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTLAND_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTLAND_VALUEQMODEColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("AMTLAND_VALUEINFOCONDPARAM")>
    Public Overloads Property AMTLAND_VALUEINFOCONDPARAM As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTLAND_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTLAND_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' VALUEDB of the AMTLAND child is labelled plain "AMTLAND", matching AKTEST01Row.AMTLAND,
    ''' whose getter returns VALUEDB.
    ''' </summary>
    <System.ComponentModel.DisplayName("AMTLAND")>
    Public Overloads Property AMTLAND_VALUEDB As String
      Get
        Return Me.Get(CType(Me._container, AKTEST01View).AMTLAND_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(CType(Me._container, AKTEST01View).AMTLAND_VALUEDBColumn, value)
      End Set
    End Property


  End Class

End Class
End Namespace
