Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.TODO
Partial Public Class TODOST03View
Inherits ObroFen.Data.Specialized.ModelView

  'Columns from the Tables

  Protected _TXTVALUEColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' These view-column fields are assigned only in CreateColumns, so they and their public
  ''' accessors return Nothing until that override has run.
  ''' </summary>
  Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
  Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

  'Constructors
  Public Sub New(ByVal mt As TODOST03Table)
    MyBase.New("TODO_TODOST03", mt)
  End Sub

  Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
    MyBase.New("TODO_TODOST03", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
    MyBase.New("TODO_TODOST03", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As TODOST03RowView, ByVal relation As ModelRelation)
    MyBase.New("TODO_TODOST03", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As TODOST03Table.TODOST03Row, ByVal relation As ModelRelation)
    MyBase.New("TODO_TODOST03", parentRow, relation)
  End Sub

  'Create the Columns here
  Protected Overrides Sub CreateColumns()

    Dim t_TODOST03Table = DirectCast(_tables.Value("TODOST03"), TODOST03Table)
    Dim t_TXTIDTable = DirectCast(_tables.Value("TXTID"), TXTIDTable)

    ' Each view column wraps one table column under a view name; the child's columns get the
    ' prefix "TXTID_", so VALUEDB appears here as TXTID_VALUEDB.
    _TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", t_TODOST03Table.TXTVALUEColumn, Nothing, Nothing)
    Me.Columns.Add(_TXTVALUEColumn)
    ' The remaining five columns come from the child table, so a view row shows at most one TXTID
    ' row per base row.
    _TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", t_TXTIDTable.VALUEColumn, Nothing, Nothing)
    Me.Columns.Add(_TXTID_VALUEColumn)
    _TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", t_TXTIDTable.VALUEFICColumn, Nothing, Nothing)
    Me.Columns.Add(_TXTID_VALUEFICColumn)
    _TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", t_TXTIDTable.VALUEQMODEColumn, Nothing, Nothing)
    Me.Columns.Add(_TXTID_VALUEQMODEColumn)
    _TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", t_TXTIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Me.Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
    _TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", t_TXTIDTable.VALUEDBColumn, Nothing, Nothing)
    Me.Columns.Add(_TXTID_VALUEDBColumn)

  End Sub
  Public ReadOnly Property TXTVALUEColumn As ModelColumn(Of String, String)
    Get
      Return _TXTVALUEColumn
    End Get
  End Property
  Public ReadOnly Property TXTID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _TXTID_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property TXTID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _TXTID_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _TXTID_VALUEQMODEColumn
    End Get
  End Property
  Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _TXTID_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property TXTID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _TXTID_VALUEDBColumn
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New TODOST03RowView(Me, DirectCast(innerRow, TODOST03Table.TODOST03Row))
  End Function
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(TODOST03RowView)
    End Get
  End Property


  '#Table: TODOST03-------------------------------------------------------------

  Partial Public Class TODOST03Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Read-only fields that both constructors assign before AddColumns runs; row properties read
    ''' and write through them.
    ''' </summary>
    Public Readonly PKEYColumn As ModelColumn(Of String)
    Public Readonly USERDATZUIDBERColumn As ModelColumn(Of String)
    Public Readonly USERDATAENIDBERColumn As ModelColumn(Of String)
    Public Readonly REFPKEYColumn As ModelColumn(Of String)
    Public Readonly REFPKEYMAINColumn As ModelColumn(Of String)
    Public Readonly IDXColumn As ModelColumn(Of Integer)
    Public Readonly TXTVALUEColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used by Clone. Unlike the parented constructor, it creates no
    ''' child table and no relation.
    ''' </summary>
    Protected Sub New()
      MyBase.New("TODOST03")
      ' Marks PKEY as the primary key; InitRow writes the row identifier into the table's
      ' PrimaryKeyColumn for each new row.
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
      USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")
      ' AddColumns registers the fields, so it must follow their assignment; called earlier, it
      ' would add Nothing entries.
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As TODOView.TODOTable)
      MyBase.New("TODOST03", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
      USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      TXTVALUEColumn = New ModelColumn(Of String)("TXTVALUE")
      AddColumns()
      ' The child table must exist before the next line, because Me.Column("TXTID", "REFPKEY")
      ' looks up a column inside it.
      CreateChildTables()
      Me.CreateRelation("TODOST03_TXTID", Me.Columns.Column("PKEY"), Me.Column("TXTID", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds an empty instance with the protected constructor and lets InitClone fill it.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New TODOST03Table)
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(USERDATZUIDBERColumn)
      Me.Columns.Add(USERDATAENIDBERColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(REFPKEYMAINColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(TXTVALUEColumn)
    End Sub

    Protected Overridable Sub CreateChildTables()
      ' The new table is reached later by the name "TXTID", through GetSafeChildTableProperties
      ' and Me.Column, not through this variable.
      Dim childTable As TXTIDTable = New TXTIDTable(Me)
    End Sub

    ''' <summary>
    ''' Nothing yields a view without a parent. Known row and row-view types get the matching
    ''' overload, and any other parent type falls back to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If (parentRow Is Nothing) Then
        Return New TODOST03View(Me)
      ElseIf TypeOf parentRow Is TODOView.TODORowView Then
        Return New TODOST03View(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
      ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
        Return New TODOST03View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
      ElseIf TypeOf parentRow Is TODOST03RowView Then
        Return New TODOST03View(DirectCast(parentRow, TODOST03RowView), parentRelation)
      ElseIf TypeOf parentRow Is TODOST03Table.TODOST03Row Then
        Return New TODOST03View(DirectCast(parentRow, TODOST03Table.TODOST03Row), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    ''' <summary>
    ''' Seeds the primary key with the row's identifier, so a fresh row has a key before the caller
    ''' sets anything; the PKEY setter can still overwrite it.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Creates and keys a row but does not add it; callers add it with AddRow, as TXTID_Row does
      ' for child rows.
      Return InitRow(New TODOST03Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TODOST03Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        ' Reports this table as a base table; TXTIDTable reports ChildTable.
        Return enumTableKind.BaseTable
      End Get
    End Property


    '#Row:TODOST03-----------------------

    Public Class TODOST03Row
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As TODOST03Table)
        MyBase.New(table)
      End Sub

      Public Property [PKEY]() As String
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).PKEYColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TODOST03Table).PKEYColumn, value)
        End Set
      End Property

      Public Property [USERDATZUIDBER]() As String
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).USERDATZUIDBERColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TODOST03Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property [USERDATAENIDBER]() As String
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).USERDATAENIDBERColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TODOST03Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property [REFPKEY]() As String
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).REFPKEYColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TODOST03Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property [REFPKEYMAIN]() As String
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).REFPKEYMAINColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TODOST03Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' IDX is the only Integer column; the other columns hold strings.
      ''' </summary>
      Public Property [IDX]() As Integer
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).IDXColumn))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(Me._container, TODOST03Table).IDXColumn, value)
        End Set
      End Property

      Public Property [TXTVALUE]() As String
        Get
          Return (Me.[Get](CType(Me._container, TODOST03Table).TXTVALUEColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TODOST03Table).TXTVALUEColumn, value)
        End Set
      End Property

      '#Properties for Child-Table#

      Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
        Get
          ' Finds the child table by name, then uses an index on REFPKEY to get the child rows
          ' whose REFPKEY equals this row's PKEY. Reading this property can therefore change data.
          Dim table As TXTIDTable = CType(Me.GetSafeChildTableProperties("TXTID"), TXTIDTable)
          Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(PKEY)
          ' Count is used as a Boolean, so any non-zero count returns the first match; further
          ' matches are ignored.
          If rows.Count Then Return CType(rows(0), TXTIDTable.TXTIDRow)
          ' No child row exists yet, so one is created. For a base row with PKEY "a", the first
          ' read adds a TXTID row with REFPKEY "a", and a second read finds that same row through
          ' the index.
          Dim row As TXTIDTable.TXTIDRow = CType(table.NewRow, TXTIDTable.TXTIDRow)
          ' The key is a new GUID in "N" format, 32 hex digits without hyphens; it replaces the
          ' identifier that InitRow had written.
          row.[PKEY] = System.Guid.NewGuid.ToString("N")
          row.[REFPKEY] = PKEY
          table.AddRow(row)
          Return row
        End Get
      End Property

      Public Property [TXTID]() As String
        Get
          ' Returns the child's VALUEDB. Like every accessor here that goes through TXTID_Row,
          ' this creates the child row if it is missing.
          Return Me.TXTID_Row.[VALUEDB]
        End Get
        Set(ByVal Value As String)
          With Me.TXTID_Row
            ' Writes only when Compare.String reports a difference. Both VALUEDB and VALUE get the
            ' new value, so after setting TXTID to "x" both TXTID and TXTID_DESC read "x" until
            ' VALUE is changed on its own.
            If Not Compare.String(.[VALUEDB], Value) Then
              .[VALUEDB] = Value
              .[VALUE] = Value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns the child's VALUE, which the TXTID setter keeps equal to VALUEDB on each change.
      ''' </summary>
      Public ReadOnly Property [TXTID_DESC]() As String
        Get
          Return Me.TXTID_Row.[VALUE]
        End Get
      End Property
    End Class

  End Class


  '#Table End: TODOST03------------------------------------------------------------------
  '#ChildTable: TXTID-------------------------------------------------------------------

  Partial Public Class TXTIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public Readonly PKEYColumn As ModelColumn(Of String)
    Public Readonly REFPKEYColumn As ModelColumn(Of String)
    Public Readonly IDXColumn As ModelColumn(Of Integer)
    Public Readonly VALUEColumn As ModelColumn(Of String)
    Public Readonly VALUEFICColumn As ModelColumn(Of String)
    Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
    Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public Readonly VALUEDBColumn As ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor used by Clone; it takes no parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("TXTID")
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As TODOST03Table)
      MyBase.New("TXTID", parentTable)
      PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      IDXColumn = New ModelColumn(Of Integer)("IDX")
      VALUEColumn = New ModelColumn(Of String)("VALUE")
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New TXTIDTable)
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(VALUEColumn)
      Me.Columns.Add(VALUEFICColumn)
      Me.Columns.Add(VALUEQMODEColumn)
      Me.Columns.Add(VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(VALUEDBColumn)
    End Sub


    ''' <summary>
    ''' Same key seeding as the base table: each new child row starts with its row identifier as
    ''' primary key.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' The row is not added here; TXTID_Row sets PKEY and REFPKEY, then calls AddRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New TXTIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(TXTIDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return enumTableKind.ChildTable
      End Get
    End Property


    '#Row:TXTID-----------------

    Public Class TXTIDRow
      Inherits ObroFen.Data.ModelRow

      ''' <summary>
      ''' As in the base row, _container is this table, and each accessor casts it to TXTIDTable.
      ''' </summary>
      Public Sub New(ByVal table As TXTIDTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' TXTID_Row replaces the initial key with a GUID string.
      ''' </summary>
      Public Property [PKEY]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).PKEYColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property [REFPKEY]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).REFPKEYColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property [IDX]() As Integer
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).IDXColumn))
        End Get
        Set(ByVal value As Integer)
          Me.Set(CType(Me._container, TXTIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property [VALUE]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).VALUEColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property [VALUEFIC]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).VALUEFICColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property [VALUEQMODE]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).VALUEQMODEColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property [VALUEINFOCONDPARAM]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).VALUEINFOCONDPARAMColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property [VALUEDB]() As String
        Get
          Return (Me.[Get](CType(Me._container, TXTIDTable).VALUEDBColumn))
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, TXTIDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  '#ChildTable End: TXTID-------------------------------------------------------------------

  Partial Public Class TODOST03RowView
    Inherits ModelRowView

    'Aliases

    <System.ComponentModel.DisplayName("TXTVALUE")>
    Public Property [TXTVALUE]() As String
      Get
        Return Me.[Get](CType(Me._container, TODOST03View).TXTVALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, TODOST03View).TXTVALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' The display name "TXTID_DESC" mirrors the base row: there TXTID_DESC returns VALUE, which
    ''' this column is bound to.
    ''' </summary>
    <System.ComponentModel.DisplayName("TXTID_DESC")>
    Public Property [TXTID_VALUE]() As String
      Get
        Return Me.[Get](CType(Me._container, TODOST03View).TXTID_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, TODOST03View).TXTID_VALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Bound to the child's VALUEFIC column through the view column built in CreateColumns.
    ''' </summary>
    <System.ComponentModel.DisplayName("TXTID_VALUEFIC")>
    Public Property [TXTID_VALUEFIC]() As String
      Get
        Return Me.[Get](CType(Me._container, TODOST03View).TXTID_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, TODOST03View).TXTID_VALUEFICColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Bound to the child's VALUEQMODE column.
    ''' </summary>
    <System.ComponentModel.DisplayName("TXTID_VALUEQMODE")>
    Public Property [TXTID_VALUEQMODE]() As String
      Get
        Return Me.[Get](CType(Me._container, TODOST03View).TXTID_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, TODOST03View).TXTID_VALUEQMODEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' Bound to the child's VALUEINFOCONDPARAM column.
    ''' </summary>
    <System.ComponentModel.DisplayName("TXTID_VALUEINFOCONDPARAM")>
    Public Property [TXTID_VALUEINFOCONDPARAM]() As String
      Get
        Return Me.[Get](CType(Me._container, TODOST03View).TXTID_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, TODOST03View).TXTID_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    <System.ComponentModel.DisplayName("TXTID")>
    Public Property [TXTID_VALUEDB]() As String
      Get
        Return Me.[Get](CType(Me._container, TODOST03View).TXTID_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(CType(Me._container, TODOST03View).TXTID_VALUEDBColumn, value)
      End Set
    End Property

  End Class

End Class
'#Table End: TODOST03------------------------------------------------------------------
End Namespace
