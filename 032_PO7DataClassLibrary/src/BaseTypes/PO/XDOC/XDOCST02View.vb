' Builds a flattened view over the XDOCST02 table and its two child tables, REFCONTEXT and REFID,
' whose rows point back to a master row through REFPKEY = master PKEY. CreateColumns turns each
' child VALUE-type column into a prefixed view column, and XDOCST02RowView reads and writes the
' child data through those view columns. XDOCST02Table's public constructor must run AddColumns,
' then CreateChildTables, then the two CreateRelation calls, then InitClass, because the relations
' look up columns of the child tables. On a master row, REFCONTEXT_Row and REFID_Row either find
' the child row in an index or create and attach one. Because of that, the REFCONTEXT, REFID and
' _DESC properties always have a child row to read or write.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions
Imports PatConstants

Namespace BaseTypes.PO.XDOC
Partial Public Class XDOCST02View
  Inherits Data.Specialized.ModelView

#Region "Column declarations"

''' <summary>
''' Each field below is a view-level alias for one child-table column, named as table prefix,
''' underscore, column name. They stay Nothing until CreateColumns assigns them.
''' </summary>
Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
  Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' Only REFCONTEXT has VALUE1 and VALUE2, so only that prefix has these two aliases.
  ''' </summary>
  Protected _REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
  Protected _REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
  ''' <summary>
  ''' The REFID aliases stop at VALUEDB, because REFIDTable declares no VALUE1 or VALUE2 column.
  ''' </summary>
  Protected _REFID_VALUEColumn As ModelColumn(Of String, String)
  Protected _REFID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _REFID_VALUEDBColumn As ModelColumn(Of String, String)

#End Region
#Region "Constructors"

''' <summary>
''' Builds a view with no parent row directly over the given table. XDOCST02Table.CreateView uses
''' this form when it gets no parent row.
''' </summary>
Public Sub New(mt As XDOCST02View.XDOCST02Table)
    MyBase.New("XDOC_XDOCST02", mt)
  End Sub

  ''' <summary>
  ''' The four parent-row constructors accept either the row view or the inner row of an XDOC or
  ''' XDOCST02 parent, together with the relation that links it. Their parameter types match the
  ''' TypeOf branches in XDOCST02Table.CreateView one for one, and each passes the same view name to
  ''' the base.
  ''' </summary>
  Public Sub New(parentRow As XDOCView.XDOCRowView, relation As Data.ModelRelation)
    MyBase.New("XDOC_XDOCST02", parentRow, relation)
  End Sub
  Public Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As Data.ModelRelation)
    MyBase.New("XDOC_XDOCST02", parentRow, relation)
  End Sub
  Public Sub New(parentRow As XDOCST02View.XDOCST02RowView, relation As Data.ModelRelation)
    MyBase.New("XDOC_XDOCST02", parentRow, relation)
  End Sub
  Public Sub New(parentRow As XDOCST02View.XDOCST02Table.XDOCST02Row, relation As Data.ModelRelation)
    MyBase.New("XDOC_XDOCST02", parentRow, relation)
  End Sub

#End Region
#Region "Create Columns"

Protected Overrides Sub CreateColumns()
    ' Both child tables are fetched by name from _tables. These names must match the names the
    ' child constructors pass to MyBase.New, and the string "REFCONTEXT" or "REFID" that the
    ' master row uses.
    Dim t0 As XDOCST02View.REFCONTEXTTable = CType(_tables("REFCONTEXT"), XDOCST02View.REFCONTEXTTable)
    Dim t1 As XDOCST02View.REFIDTable = CType(_tables("REFID"), XDOCST02View.REFIDTable)

#Region "Table: REFCONTEXT"

' Each alias gets its prefixed name and the child column it mirrors, and is added to Columns at
' once. A field that is assigned but never added would still be reachable through its property,
' but it would be missing from the view's column list.
_REFCONTEXT_VALUEColumn = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUE", t0.VALUEColumn, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUEColumn)
    _REFCONTEXT_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUEFIC", t0.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUEFICColumn)
    _REFCONTEXT_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUEQMODE", t0.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUEQMODEColumn)
    _REFCONTEXT_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUEINFOCONDPARAM", t0.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUEINFOCONDPARAMColumn)
    _REFCONTEXT_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUEDB", t0.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUEDBColumn)

    ' VALUE1 and VALUE2 are aliased only here. XDOCST02Row.REFCONTEXT clears both columns whenever
    ' the context value changes.
    _REFCONTEXT_VALUE1Column = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUE1", t0.VALUE1Column, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUE1Column)

    _REFCONTEXT_VALUE2Column = New Generic.ModelColumn(Of String, String)("REFCONTEXT_VALUE2", t0.VALUE2Column, Nothing, Nothing)
    Columns.Add(_REFCONTEXT_VALUE2Column)

#End Region

#Region "Table: REFID"

' The REFID region mirrors the first five REFCONTEXT aliases with t1 as the source table.
_REFID_VALUEColumn = New Generic.ModelColumn(Of String, String)("REFID_VALUE", t1.VALUEColumn, Nothing, Nothing)
    Columns.Add(_REFID_VALUEColumn)
    _REFID_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("REFID_VALUEFIC", t1.VALUEFICColumn, Nothing, Nothing)
    Columns.Add(_REFID_VALUEFICColumn)
    _REFID_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("REFID_VALUEQMODE", t1.VALUEQMODEColumn, Nothing, Nothing)
    Columns.Add(_REFID_VALUEQMODEColumn)
    _REFID_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("REFID_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Columns.Add(_REFID_VALUEINFOCONDPARAMColumn)
    _REFID_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("REFID_VALUEDB", t1.VALUEDBColumn, Nothing, Nothing)
    Columns.Add(_REFID_VALUEDBColumn)

#End Region

  End Sub

#End Region

#Region "Column properties"
  ''' <summary>
  ''' These read-only properties hand out the aliases that CreateColumns filled in. XDOCST02RowView
  ''' reaches its values only through them, so renaming one means changing the matching row view
  ''' property as well.
  ''' </summary>
  Public ReadOnly Property REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUE1Column
    End Get
  End Property
  Public ReadOnly Property REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
    Get
      Return _REFCONTEXT_VALUE2Column
    End Get
  End Property
  Public ReadOnly Property REFID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _REFID_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property REFID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _REFID_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property REFID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _REFID_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property REFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _REFID_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property REFID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _REFID_VALUEDBColumn
    End Get
  End Property
#End Region

#Region "NewRow"
  ''' <summary>
  ''' Wraps each inner row in an XDOCST02RowView bound to this view. The cast expects an
  ''' XDOCST02Row, which is the type XDOCST02Table.NewRow produces.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
  Return New XDOCST02View.XDOCST02RowView(Me, CType(innerRow, XDOCST02View.XDOCST02Table.XDOCST02Row))
  End Function

#End Region

#Region "RowType"
    ''' <summary>
    ''' Reports the row view type. XDOCST02Table.RowType reports the inner row type instead.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(XDOCST02RowView)
        End Get
    End Property
#End Region

#Region "Inner Table Class"

''' <summary>
''' Holds the master rows. Its columns are PKEY (marked IsPKey), two user data string columns,
''' REFPKEY, REFPKEYMAIN and the integer IDX. When built with a parent table, it also owns the
''' REFCONTEXT and REFID child tables.
''' </summary>
Public Class XDOCST02Table
    Inherits Data.Specialized.ModelTable

 #Region "Column declarations"
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As Generic.ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only non-string column here and is created with default 0 instead of Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Int32)
#End Region

#Region "Constructors / CreateColumns"
''' <summary>
''' Clone uses this parameterless form. It adds the columns and calls InitClass, but it builds no
''' child tables and no relations itself.
''' </summary>
Protected Sub New()
      MyBase.New("XDOCST02")
      PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New Generic.ModelColumn(Of Int32)("IDX", 0)
      AddColumns()
      InitClass()

    End Sub
  ''' <summary>
  ''' Ties the table to its parent XDOC table. The order matters: the columns must exist before
  ''' Columns("PKEY") is read, and the child tables must exist before Me("REFCONTEXT", "REFPKEY")
  ''' can find their REFPKEY columns. InitClass runs last, as it does in the protected constructor.
  ''' </summary>
  Public Sub New(parentTable As XDOCView.XDOCTable)
      MyBase.New("XDOCST02", parentTable)
      PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
      USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
      REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
      IDXColumn = New Generic.ModelColumn(Of Int32)("IDX", 0)
      AddColumns()
      CreateChildTables()
      ' Each relation joins the master PKEY to a child REFPKEY. REFCONTEXT_Row and REFID_Row rely
      ' on the same pairing when they search the child index by PKEY and stamp REFPKEY on new
      ' child rows.
      CreateRelation("XDOCST02_REFCONTEXT", Columns("PKEY"), Me("REFCONTEXT", "REFPKEY"), True)
      CreateRelation("XDOCST02_REFID", Columns("PKEY"), Me("REFID", "REFPKEY"), True)
      InitClass()

    End Sub
    ''' <summary>
    ''' Hands InitClone a fresh instance from the protected constructor and returns its result.
    ''' </summary>
    Public Overrides Function Clone() As Data.ModelTable
    Return MyBase.InitClone(New XDOCST02Table())
  End Function

    ''' <summary>
    ''' Both constructors call this, so the column list is the same in each, with PKEY first.
    ''' </summary>
    Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(USERDATZUIDBERColumn)
        Columns.Add(USERDATAENIDBERColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(REFPKEYMAINColumn)
        Columns.Add(IDXColumn)
    End Sub
  ''' <summary>
  ''' Constructs one REFCONTEXTTable and one REFIDTable with this table as parent, and keeps neither
  ''' local. An override must still produce child tables named REFCONTEXT and REFID, because the
  ''' constructor's CreateRelation calls look them up by name right after this call.
  ''' </summary>
  Protected Overridable Sub CreateChildTables()
    Dim retVal As New REFCONTEXTTable(Me)
    Dim refIdTable As New REFIDTable(Me)
  End Sub

#End Region

#Region "CreateView"
  ''' <summary>
  ''' Picks a view constructor by the runtime type of parentRow. No parent yields a root view, and a
  ''' row or row view of XDOC or XDOCST02 yields a child view over parentRelation. Any other type
  ''' falls back to the base implementation, so adding a parent type means adding both a branch here
  ''' and a matching constructor.
  ''' </summary>
  Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
    If parentRow Is Nothing Then
      Return New XDOCST02View(Me)
    ElseIf TypeOf parentRow Is XDOCView.XDOCRowView Then
      Return New XDOCST02View(DirectCast(parentRow, XDOCView.XDOCRowView), parentRelation)
    ElseIf TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
      Return New XDOCST02View(DirectCast(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
    ElseIf TypeOf parentRow Is XDOCST02View.XDOCST02RowView Then
      Return New XDOCST02View(DirectCast(parentRow, XDOCST02View.XDOCST02RowView), parentRelation)
    ElseIf TypeOf parentRow Is XDOCST02View.XDOCST02Table.XDOCST02Row Then
      Return New XDOCST02View(DirectCast(parentRow, XDOCST02View.XDOCST02Table.XDOCST02Row), parentRelation)
    Else
      Return MyBase.CreateView(parentRelation, parentRow)
    End If
  End Function

#End Region

#Region "InitRow"
  ''' <summary>
  ''' Seeds the primary key with the row's RowIdentifier, so a new row has a key before the caller
  ''' sets anything. The child tables do the same, and REFCONTEXT_Row and REFID_Row then overwrite
  ''' that key with a GUID.
  ''' </summary>
  Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
    result(PrimaryKeyColumn) = result.RowIdentifier
    Return result
  End Function
#End Region
#Region "NewRow"
  ''' <summary>
  ''' Creates and keys a row but does not add it to the table. The child-row getters follow the same
  ''' pattern with an explicit AddRow afterwards.
  ''' </summary>
  Public Overrides Function NewRow() As Data.ModelRowBase
    Return InitRow(New XDOCST02Table.XDOCST02Row(Me))
  End Function

#End Region

#Region "Preferences"
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(XDOCST02Table.XDOCST02Row)
        End Get
    End Property
    ''' <summary>
    ''' This table reports STAMM02, while both child tables report KEYTABLE.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            Return enumTableKind.STAMM02
        End Get
    End Property
#End Region

#Region "Row class"

''' <summary>
''' Typed master row. Each property casts _container to XDOCST02Table to reach its column, so the
''' row must belong to an XDOCST02Table.
''' </summary>
Public Class XDOCST02Row
      Inherits Data.ModelRow

#Region "Properties"

      Public Sub New(table As XDOCST02Table)
        MyBase.New(table)
      End Sub
      ''' <summary>
      ''' PKEY is the value both child-row getters look up in the children's REFPKEY index and copy
      ''' into new child rows.
      ''' </summary>
      Public Property PKEY As String
      Get
         Return Me.Get(Of String)(DirectCast(_container, XDOCST02Table).PKEYColumn)
      End Get
      Set
         Me.Set(Of String)(DirectCast(_container, XDOCST02Table).PKEYColumn, Value)
      End Set
      End Property
      Public Property USERDATZUIDBER As String
      Get
         Return Me.Get(Of String)(DirectCast(_container, XDOCST02Table).USERDATZUIDBERColumn)
      End Get
      Set
         Me.Set(Of String)(DirectCast(_container, XDOCST02Table).USERDATZUIDBERColumn, Value)
      End Set
      End Property
      Public Property USERDATAENIDBER As String
      Get
         Return Me.Get(Of String)(DirectCast(_container, XDOCST02Table).USERDATAENIDBERColumn)
      End Get
      Set
         Me.Set(Of String)(DirectCast(_container, XDOCST02Table).USERDATAENIDBERColumn, Value)
      End Set
      End Property
      Public Property REFPKEY As String
      Get
         Return Me.Get(Of String)(DirectCast(_container, XDOCST02Table).REFPKEYColumn)
      End Get
      Set
         Me.Set(Of String)(DirectCast(_container, XDOCST02Table).REFPKEYColumn, Value)
      End Set
      End Property
      Public Property REFPKEYMAIN As String
      Get
         Return Me.Get(Of String)(DirectCast(_container, XDOCST02Table).REFPKEYMAINColumn)
      End Get
      Set
         Me.Set(Of String)(DirectCast(_container, XDOCST02Table).REFPKEYMAINColumn, Value)
      End Set
      End Property
      Public Property IDX As Int32
      Get
         Return Me.Get(Of Int32)(DirectCast(_container, XDOCST02Table).IDXColumn)
      End Get
      Set
         Me.Set(Of Int32)(DirectCast(_container, XDOCST02Table).IDXColumn, Value)
      End Set
      End Property

#End Region

#Region "key tables"

   ''' <summary>
   ''' Fetches the REFCONTEXT table by name, then uses its REFPKEY index to select the children
   ''' whose REFPKEY equals this row's PKEY. Reading this property can add a row: a master row
   ''' without a context child gains one on first access, not when the master row is created.
   ''' </summary>
   Public ReadOnly Property REFCONTEXT_Row As REFCONTEXTTable.REFCONTEXTRow
      Get
        Dim tmp As REFCONTEXTTable = GetSafeChildTableProperties(Of REFCONTEXTTable)("REFCONTEXT")
        Dim SortedRows As Data.Collections.ModelRowCollection = tmp.IndexContainer.GetIndex(tmp.REFPKEYColumn).Rows(PKEY)
        ' Count is an Integer used as a condition, so any nonzero count counts as True. With a
        ' count of 1 or 2 the getter returns SortedRows(0), so if several children match, the
        ' first in the index wins.
        If SortedRows.Count Then
          Return DirectCast(SortedRows(0), XDOCST02View.REFCONTEXTTable.REFCONTEXTRow)
        Else
          Dim retVal As XDOCST02View.REFCONTEXTTable.REFCONTEXTRow = DirectCast(tmp.NewRow(), XDOCST02View.REFCONTEXTTable.REFCONTEXTRow)
          ' Replaces the RowIdentifier key set by InitRow with a GUID in format "N", which is 32
          ' hexadecimal digits without hyphens.
          retVal.PKEY = Guid.NewGuid.ToString("N")
          ' The index lookup above matches on this value. It must equal this row's PKEY so that
          ' the next read returns this child instead of creating another one.
          retVal.REFPKEY = PKEY
          tmp.AddRow(retVal)
          Return retVal
        End If

      End Get
    End Property
    ''' <summary>
    ''' Get returns the child's VALUEDB. Set writes only when Compare.String reports a difference,
    ''' and then VALUEDB and VALUE both take the new text while VALUE1 and VALUE2 are cleared.
    ''' Example: with VALUEDB A and VALUE1 X, setting B gives VALUEDB B, VALUE B and VALUE1 Nothing.
    ''' Setting A again when VALUEDB is already A leaves VALUE1 X as it was.
    ''' </summary>
    Public Property REFCONTEXT As String
      Get
        Return REFCONTEXT_Row.VALUEDB
      End Get
      Set(ByVal value As String)
        With REFCONTEXT_Row
          If Compare.String(.VALUEDB, value) = False Then
            .VALUEDB = value
            .VALUE = value
            .VALUE1 = Nothing
            .VALUE2 = Nothing
          End If
        End With
      End Set
    End Property
    ''' <summary>
    ''' Returns VALUE, which the REFCONTEXT setter fills with the same text as VALUEDB. The two
    ''' differ only when VALUE is written some other way, such as through the row view's
    ''' REFCONTEXT_VALUE.
    ''' </summary>
    Public ReadOnly Property REFCONTEXT_DESC As String
    Get
      Return REFCONTEXT_Row.VALUE
    End Get
  End Property
   ''' <summary>
   ''' Uses the same find-or-create logic as REFCONTEXT_Row, against the REFID child table and its
   ''' REFPKEY index.
   ''' </summary>
   Public ReadOnly Property REFID_Row As REFIDTable.REFIDRow
      Get
        Dim tmp As REFIDTable = GetSafeChildTableProperties(Of REFIDTable)("REFID")
        Dim SortedRows As Data.Collections.ModelRowCollection = tmp.IndexContainer.GetIndex(tmp.REFPKEYColumn).Rows(PKEY)
        If SortedRows.Count Then
          Return DirectCast(SortedRows(0), XDOCST02View.REFIDTable.REFIDRow)
        Else
          Dim retVal As XDOCST02View.REFIDTable.REFIDRow = DirectCast(tmp.NewRow(), XDOCST02View.REFIDTable.REFIDRow)
          retVal.PKEY = Guid.NewGuid.ToString("N")
          retVal.REFPKEY = PKEY
          tmp.AddRow(retVal)
          Return retVal
        End If

      End Get
    End Property
    ''' <summary>
    ''' Works like REFCONTEXT, but REFIDTable has no VALUE1 or VALUE2, so a change only rewrites
    ''' VALUEDB and VALUE. Setting an equal value writes nothing.
    ''' </summary>
    Public Property REFID As String
      Get
        Return REFID_Row.VALUEDB
      End Get
      Set(ByVal value As String)
        With REFID_Row
          If Compare.String(.VALUEDB, value) = False Then
            .VALUEDB = value
            .VALUE = value
          End If
        End With
      End Set
    End Property
    ''' <summary>
    ''' Returns VALUE, which the REFID setter keeps equal to VALUEDB.
    ''' </summary>
    Public ReadOnly Property REFID_DESC As String
    Get
      Return REFID_Row.VALUE
    End Get
  End Property

#End Region

End Class

#End Region


End Class

#End Region


#Region "Class REFCONTEXTTable"
'CHILD 1 of 2
Public Class REFCONTEXTTable
  Inherits Data.Specialized.ModelTable

#Region "Column declarations"
    ''' <summary>
    ''' Each child row carries its own PKEY and a REFPKEY that holds the owning master row's PKEY.
    ''' VALUEDB and VALUE receive the text written by the master's REFCONTEXT setter.
    ''' </summary>
    Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As Generic.ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
    Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String)
#End Region

  ''' <summary>
  ''' Clone uses this parameterless form. It names the table REFCONTEXT and gives it no parent.
  ''' </summary>
  Protected Sub New()
    MyBase.New("REFCONTEXT")
    PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    IDXColumn = New Generic.ModelColumn(Of Int32)("IDX", 0)
    VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
    VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
    VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)

    AddColumns()
    InitClass()
  End Sub
  
  ''' <summary>
  ''' Names the table REFCONTEXT under the given master table. This string must match the lookups in
  ''' XDOCST02View.CreateColumns, REFCONTEXT_Row and the master constructor's CreateRelation call.
  ''' </summary>
  Public Sub New(parentTable As XDOCST02View.XDOCST02Table)
    MyBase.New("REFCONTEXT", parentTable)
    PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    IDXColumn = New Generic.ModelColumn(Of Int32)("IDX", 0)
    VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
    VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
    VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1", Nothing)
    VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2", Nothing)
 
    AddColumns()
    InitClass()
  End Sub
  Public Overrides Function Clone() As Data.ModelTable
    Return MyBase.InitClone(New REFCONTEXTTable())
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
    ' Tags VALUE1 with a ColFunction extended property right after adding it. VALUE2 gets a
    ' different tag below, and these are the only two tagged columns in the file.
    Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"

    Columns.Add(VALUE2Column)
    Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "QMODE"
    
  End Sub
  
  ''' <summary>
  ''' The new child's PKEY starts as its RowIdentifier. REFCONTEXT_Row then replaces it with a GUID
  ''' before adding the row.
  ''' </summary>
  Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
    result(PrimaryKeyColumn) = result.RowIdentifier
    Return result
  End Function

  Public Overrides Function NewRow() As Data.ModelRowBase
    Return InitRow(New REFCONTEXTTable.REFCONTEXTRow(Me))
  End Function

  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(REFCONTEXTTable.REFCONTEXTRow)
    End Get
  End Property
  ''' <summary>
  ''' Both child tables report KEYTABLE, unlike the master's STAMM02.
  ''' </summary>
  Public Overrides ReadOnly Property TableKind As enumTableKind
    Get
      Return enumTableKind.KEYTABLE
    End Get
  End Property

  ''' <summary>
  ''' Typed REFCONTEXT row. Its properties cast _container to REFCONTEXTTable, so the row must live
  ''' in that table.
  ''' </summary>
  Public Class REFCONTEXTRow : Inherits Data.ModelRow

    Public Sub New(table As REFCONTEXTTable)
      MyBase.New(table)
    End Sub
    
#Region "Properties"
    Public Property PKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).PKEYColumn, Value)
    End Set
    End Property
    Public Property REFPKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).REFPKEYColumn, Value)
    End Set
    End Property
    Public Property IDX As Int32
    Get
        Return Me.Get(Of Int32)(DirectCast(_container, REFCONTEXTTable).IDXColumn)
    End Get
    Set
        Me.Set(Of Int32)(DirectCast(_container, REFCONTEXTTable).IDXColumn, Value)
    End Set
    End Property
    Public Property VALUE As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEColumn, Value)
    End Set
    End Property
    Public Property VALUEFIC As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEFICColumn, Value)
    End Set
    End Property
    Public Property VALUEQMODE As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEQMODEColumn, Value)
    End Set
    End Property
    Public Property VALUEINFOCONDPARAM As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEINFOCONDPARAMColumn, Value)
    End Set
    End Property
    Public Property VALUEDB As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUEDBColumn, Value)
    End Set
    End Property
    ''' <summary>
    ''' The master's REFCONTEXT setter sets VALUE1 and VALUE2 to Nothing whenever the context value
    ''' changes.
    ''' </summary>
    Public Property VALUE1 As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE1Column, Value)
    End Set
    End Property
    Public Property VALUE2 As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFCONTEXTTable).VALUE2Column, Value)
    End Set
    End Property
#End Region
  End Class

End Class

#End Region
#Region "Class REFIDTable"
'CHILD 2 of 2
Public Class REFIDTable
  Inherits Data.Specialized.ModelTable

#Region "Column declarations"
    ''' <summary>
    ''' Has the same layout as REFCONTEXTTable, minus VALUE1 and VALUE2.
    ''' </summary>
    Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As Generic.ModelColumn(Of Int32)
    Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

  ''' <summary>
  ''' Clone uses this parameterless form. It names the table REFID and gives it no parent.
  ''' </summary>
  Protected Sub New()
    MyBase.New("REFID")
    PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    IDXColumn = New Generic.ModelColumn(Of Int32)("IDX", 0)
    VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
    VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

    AddColumns()
    InitClass()
  End Sub
  
  ''' <summary>
  ''' The name REFID must match the lookups in XDOCST02View.CreateColumns, REFID_Row and the master
  ''' constructor's CreateRelation call.
  ''' </summary>
  Public Sub New(parentTable As XDOCST02View.XDOCST02Table)
    MyBase.New("REFID", parentTable)
    PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
    IDXColumn = New Generic.ModelColumn(Of Int32)("IDX", 0)
    VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
    VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
    VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
    VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
    VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

    AddColumns()
    InitClass()
  End Sub
  Public Overrides Function Clone() As Data.ModelTable
    Return MyBase.InitClone(New REFIDTable())
  End Function

  ''' <summary>
  ''' Unlike REFCONTEXT's VALUE1 and VALUE2, no column here gets a ColFunction tag.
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
  ''' The child's PKEY starts as its RowIdentifier until REFID_Row overwrites it with a GUID.
  ''' </summary>
  Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
    result(PrimaryKeyColumn) = result.RowIdentifier
    Return result
  End Function

  Public Overrides Function NewRow() As Data.ModelRowBase
    Return InitRow(New REFIDTable.REFIDRow(Me))
  End Function

  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(REFIDTable.REFIDRow)
    End Get
  End Property
  Public Overrides ReadOnly Property TableKind As enumTableKind
    Get
      Return enumTableKind.KEYTABLE
    End Get
  End Property

  ''' <summary>
  ''' Typed REFID row. Its properties cast _container to REFIDTable.
  ''' </summary>
  Public Class REFIDRow : Inherits Data.ModelRow

    Public Sub New(table As REFIDTable)
      MyBase.New(table)
    End Sub
    
#Region "Properties"
    Public Property PKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).PKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).PKEYColumn, Value)
    End Set
    End Property
    Public Property REFPKEY As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).REFPKEYColumn, Value)
    End Set
    End Property
    Public Property IDX As Int32
    Get
        Return Me.Get(Of Int32)(DirectCast(_container, REFIDTable).IDXColumn)
    End Get
    Set
        Me.Set(Of Int32)(DirectCast(_container, REFIDTable).IDXColumn, Value)
    End Set
    End Property
    Public Property VALUE As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEColumn, Value)
    End Set
    End Property
    Public Property VALUEFIC As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEFICColumn, Value)
    End Set
    End Property
    Public Property VALUEQMODE As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEQMODEColumn, Value)
    End Set
    End Property
    Public Property VALUEINFOCONDPARAM As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEINFOCONDPARAMColumn, Value)
    End Set
    End Property
    ''' <summary>
    ''' VALUEDB holds the value that XDOCST02Row.REFID returns.
    ''' </summary>
    Public Property VALUEDB As String
    Get
        Return Me.Get(Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn)
    End Get
    Set
        Me.Set(Of String)(DirectCast(_container, REFIDTable).VALUEDBColumn, Value)
    End Set
    End Property
#End Region
  End Class

End Class

#End Region

'RowView
#Region "Class XDOCST02RowView"
Partial Public Class XDOCST02RowView
  Inherits Data.ModelRowView

 ''' <summary>
 ''' Each property reads or writes one flattened alias of XDOCST02View, so the row view must belong
 ''' to that view. The display names swap labels: REFCONTEXT_VALUE shows as REFCONTEXT_DESC,
 ''' matching the row property that reads VALUE.
 ''' </summary>
 <System.ComponentModel.DisplayName("REFCONTEXT_DESC")> _
  Public Property REFCONTEXT_VALUE As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEColumn, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFCONTEXT_VALUEFIC")> _
  Public Property REFCONTEXT_VALUEFIC As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEFICColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEFICColumn, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFCONTEXT_VALUEQMODE")> _
  Public Property REFCONTEXT_VALUEQMODE As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEQMODEColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEQMODEColumn, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFCONTEXT_VALUEINFOCONDPARAM")> _
  Public Property REFCONTEXT_VALUEINFOCONDPARAM As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEINFOCONDPARAMColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEINFOCONDPARAMColumn, Value)
    End Set
  End Property
 ''' <summary>
 ''' Displayed as REFCONTEXT, matching the row property that reads VALUEDB. This setter writes only
 ''' the VALUEDB alias; copying the value into VALUE and clearing VALUE1 and VALUE2 happen in
 ''' XDOCST02Row.REFCONTEXT, not here.
 ''' </summary>
 <System.ComponentModel.DisplayName("REFCONTEXT")> _
  Public Property REFCONTEXT_VALUEDB As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEDBColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUEDBColumn, Value)
    End Set
  End Property
 ''' <summary>
 ''' VALUE1 and VALUE2 keep their alias names as display names.
 ''' </summary>
 <System.ComponentModel.DisplayName("REFCONTEXT_VALUE1")> _
  Public Property REFCONTEXT_VALUE1 As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUE1Column)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUE1Column, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFCONTEXT_VALUE2")> _
  Public Property REFCONTEXT_VALUE2 As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUE2Column)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFCONTEXT_VALUE2Column, Value)
    End Set
  End Property
 ''' <summary>
 ''' Displayed as REFID_DESC, matching XDOCST02Row.REFID_DESC, which reads the same VALUE column.
 ''' </summary>
 <System.ComponentModel.DisplayName("REFID_DESC")> _
  Public Property REFID_VALUE As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEColumn, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFID_VALUEFIC")> _
  Public Property REFID_VALUEFIC As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEFICColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEFICColumn, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFID_VALUEQMODE")> _
  Public Property REFID_VALUEQMODE As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEQMODEColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEQMODEColumn, Value)
    End Set
  End Property
 <System.ComponentModel.DisplayName("REFID_VALUEINFOCONDPARAM")> _
  Public Property REFID_VALUEINFOCONDPARAM As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEINFOCONDPARAMColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEINFOCONDPARAMColumn, Value)
    End Set
  End Property
 ''' <summary>
 ''' Displayed as REFID. As with REFCONTEXT_VALUEDB, writing here does not copy the value into VALUE
 ''' the way the row's REFID setter does.
 ''' </summary>
 <System.ComponentModel.DisplayName("REFID")> _
  Public Property REFID_VALUEDB As String
    Get
      Return Me.Get(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEDBColumn)
    End Get
    Set
      Me.Set(Of String)(DirectCast(_container, XDOCST02View).REFID_VALUEDBColumn, Value)
    End Set
  End Property

End Class
#End Region

End Class

End Namespace
