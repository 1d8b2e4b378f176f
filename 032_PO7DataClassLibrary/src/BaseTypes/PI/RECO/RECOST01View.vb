' Defines a model view over the RECOST01 table, the table itself, a one-value classification child
' table, and a row view that shows classification values as extra view columns. A RECOST01Table
' built under a RECO parent table adds its columns, creates two child tables (RECOST01ST01 and
' CLASSIFICATION_ID), and links each child's REFPKEY to its own PKEY. A row reaches its children
' by looking up this REFPKEY index with its own PKEY. Its classification child row is created on
' first access, even on a plain read. The view builds its columns from the CLASSIFICATION_ID table
' found by name, so that table must be present before CreateColumns runs. CreateView chooses the
' view constructor from the runtime type of the parent row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.RECO

'------ View auf Tabelle RECOST01
'------------------------------------------------------------------------------------------------------------------------------------------------
Partial Public Class RECOST01View : Inherits ObroFen.Data.Specialized.ModelView

  '------------------------------------------------------------
  Public Sub New(mt As RECOST01Table)
    ' Every constructor passes the same view name to the base. This one has no parent row, so the
    ' view covers the whole table; CreateView uses it when parentRow is Nothing.
    MyBase.New("RECO_RECOST01", mt)
  End Sub

  ''' <summary>
  ''' The parent-row overloads let the base narrow the view through the given relation. There is one
  ''' overload for each parent type that CreateView recognises: a RECO row view, a RECO row, a
  ''' RECOST01 row view and a RECOST01 row.
  ''' </summary>
  Public Sub New(parentRow As RECOView.RECORowView, relation As ModelRelation)
    MyBase.New("RECO_RECOST01", parentRow, relation)
  End Sub

  Public Sub New(parentRow As RECOView.RECOTable.RECORow, relation As ModelRelation)
    MyBase.New("RECO_RECOST01", parentRow, relation)
  End Sub

  ''' <summary>
  ''' A RECOST01 row, as a view or as a raw row, can itself act as parent, so this view can nest
  ''' under its own type.
  ''' </summary>
  Public Sub New(parentRow As RECOST01RowView, relation As ModelRelation)
    MyBase.New("RECO_RECOST01", parentRow, relation)
  End Sub

  Public Sub New(parentRow As RECOST01Table.RECOST01Row, relation As ModelRelation)
    MyBase.New("RECO_RECOST01", parentRow, relation)
  End Sub

#Region "Columns"

  '-----------------------------------------------------------
  ' View columns taken from the CLASSIFICATION_ID table
  '-----------------------------------------------------------
  Protected Overrides Sub CreateColumns()
    ' The classification table is looked up by name in the base class's table set and cast. The
    ' cast requires that entry to be a CLASSIFICATION_IDTable, which the parent-table constructor
    ' provides through CreateChildTables.
    Dim classificationTable As CLASSIFICATION_IDTable = DirectCast(_tables.Value("CLASSIFICATION_ID"), CLASSIFICATION_IDTable)
    ' Each view column wraps one column of the classification table under a name prefixed with
    ' CLASSIFICATION_ID_ and has an empty filter list. The backing field is assigned before
    ' Columns.Add, so the public accessor and the collection refer to the same object.
    _CLASSIFICATION_ID_VALUEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUE", classificationTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_CLASSIFICATION_ID_VALUEColumn)
    _CLASSIFICATION_ID_VALUEFICColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEFIC", classificationTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_CLASSIFICATION_ID_VALUEFICColumn)
    _CLASSIFICATION_ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEQMODE", classificationTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_CLASSIFICATION_ID_VALUEQMODEColumn)
    _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEINFOCONDPARAM", classificationTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
    _CLASSIFICATION_ID_VALUEDBColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEDB", classificationTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_CLASSIFICATION_ID_VALUEDBColumn)
  End Sub


  ''' <summary>
  ''' The five backing fields are assigned only in CreateColumns; until it has run, their accessors
  ''' return Nothing.
  ''' </summary>
  Protected _CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _CLASSIFICATION_ID_VALUEColumn
    End Get
  End Property


  Protected _CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _CLASSIFICATION_ID_VALUEFICColumn
    End Get
  End Property


  Protected _CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _CLASSIFICATION_ID_VALUEQMODEColumn
    End Get
  End Property


  Protected _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn
    End Get
  End Property


  Protected _CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
  Public ReadOnly Property CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _CLASSIFICATION_ID_VALUEDBColumn
    End Get
  End Property


#End Region

#Region " View rows "

  ''' <summary>
  ''' Wraps each inner row of the underlying table in a typed row view. The DirectCast requires the
  ''' inner row to be a RECOST01Row, which is the type RECOST01Table.NewRow produces.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New RECOST01RowView(Me, DirectCast(innerRow, RECOST01Table.RECOST01Row))
  End Function

  ''' <summary>
  ''' Must agree with the type that NewRow above returns.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(RECOST01RowView)
    End Get
  End Property

#End Region

#Region " Table class "
  '------------------------------------------------------------
  Public Class RECOST01Table : Inherits ObroFen.Data.Specialized.ModelTable
#Region " Special columns "
#End Region

#Region " Column definitions "

    ''' <summary>
    ''' PKEY is the primary key and is filled by InitRow when a row is created. Child tables point
    ''' back to it through their own REFPKEY column.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
    Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
    Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
    ''' <summary>
    ''' IDX defaults to 0. The RECOST01ST01 indexer sets IDX on the rows it creates to their
    ''' position among their siblings.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})

    '------------------------------------------------------------
    Protected Sub New()
      ' Used only by Clone. It adds the columns but creates no child tables and no relations,
      ' unlike the parent-table constructor.
      MyBase.New("RECOST01")
      AddColumns()
      InitClass()
    End Sub
    '-----------------------------------------------------------
    ' Instantiation interfaces

    Public Sub New(parentTable As RECOView.RECOTable)
      ' The order matters: columns are added first so Columns.Column("PKEY") can resolve, and
      ' child tables are created next so the relations can find their REFPKEY columns by table
      ' name. Both relations map PKEY to the child's REFPKEY, and InitClass runs last.
      MyBase.New("RECOST01", parentTable)
      AddColumns()
      CreateChildTables()
      CreateRelation("CLASSELEMENTS", Columns.Column("PKEY"), Column("RECOST01ST01", "REFPKEY"), True)
      CreateRelation("RECOST01_CLASSIFICATION_ID", Columns.Column("PKEY"), Column("CLASSIFICATION_ID", "REFPKEY"), True)
      InitClass()
    End Sub
    '--------------------------------------------------------------------------------
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The copy starts from the bare protected constructor and is then passed to InitClone.
      Return InitClone(New RECOST01Table())
    End Function
    '------------------------------------------
    Protected Sub AddColumns()

      Columns.Add(PKEYColumn)
      Columns.Add(USERDATZUIDBERColumn)
      Columns.Add(USERDATAENIDBERColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(REFPKEYMAINColumn)
      Columns.Add(IDXColumn)
    End Sub

#End Region

#Region " Table Meta data connections "

    '--------------------------------------------------------------
    Protected Overridable Sub CreateChildTables()
      ' Get RECOST01ST01
      Dim recost01st01Table As New RECOST01ST01View.RECOST01ST01Table(Me) ' relation PKEY->REFPKEY
      ' Get CLASSIFICATION_ID
      Dim classification_idTable As New CLASSIFICATION_IDTable(Me) ' relation PKEY->REFPKEY
    End Sub


#End Region

#Region " Intrinsic Table functions "

    '-----------------------------------------------------------------------------------------------------------
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
      ' A missing parent row gives an unrestricted view. Otherwise the parent is tested against
      ' the four types the constructors accept, and any other type falls through to the base
      ' implementation.
      If parentRow Is Nothing Then Return New RECOST01View(Me)
      If TypeOf parentRow Is RECOView.RECORowView Then
        Return New RECOST01View(DirectCast(parentRow, RECOView.RECORowView), parentRelation)
      End If
      If TypeOf parentRow Is RECOView.RECOTable.RECORow Then
        Return New RECOST01View(DirectCast(parentRow, RECOView.RECOTable.RECORow), parentRelation)
      End If
      If TypeOf parentRow Is RECOST01View.RECOST01RowView Then
        Return New RECOST01View(DirectCast(parentRow, RECOST01View.RECOST01RowView), parentRelation)
      End If
      If TypeOf parentRow Is RECOST01View.RECOST01Table.RECOST01Row Then
        Return New RECOST01View(DirectCast(parentRow, RECOST01View.RECOST01Table.RECOST01Row), parentRelation)
      End If
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function
    '------------------------------------------------------------------------------------------------------------------------

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Each new row's primary key is set to its RowIdentifier before any caller sees it. The
      ' child accessors in the row class then overwrite PKEY with a GUID on the rows they create.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

#End Region

#Region " Row Definition "

#Region " Column definitions "

    Public Overrides Function NewRow() As ModelRowBase
      ' Creates and initialises a row but does not add it to the table. Callers such as the child
      ' accessors call AddRow themselves.
      Return InitRow(New RECOST01Row(Me))
    End Function

    ''' <summary>
    ''' Typed row class. Each property casts _container to RECOST01Table and reads or writes through
    ''' that table's column objects. The child accessors find children through the REFPKEY index
    ''' keyed by this row's PKEY.
    ''' </summary>
    Public Class RECOST01Row : Inherits ObroFen.Data.ModelRow

      Public Sub New(table As RECOST01Table)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, RECOST01Table).PKEYColumn)
        End Get
        Set
          [Set](DirectCast(_container, RECOST01Table).PKEYColumn, value)
        End Set
      End Property

      Public Property USERDATZUIDBER As String
        Get
          Return [Get](DirectCast(_container, RECOST01Table).USERDATZUIDBERColumn)
        End Get
        Set
          [Set](DirectCast(_container, RECOST01Table).USERDATZUIDBERColumn, value)
        End Set
      End Property

      Public Property USERDATAENIDBER As String
        Get
          Return [Get](DirectCast(_container, RECOST01Table).USERDATAENIDBERColumn)
        End Get
        Set
          [Set](DirectCast(_container, RECOST01Table).USERDATAENIDBERColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, RECOST01Table).REFPKEYColumn)
        End Get
        Set
          [Set](DirectCast(_container, RECOST01Table).REFPKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEYMAIN As String
        Get
          Return [Get](DirectCast(_container, RECOST01Table).REFPKEYMAINColumn)
        End Get
        Set
          [Set](DirectCast(_container, RECOST01Table).REFPKEYMAINColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, RECOST01Table).IDXColumn)
        End Get
        Set
          [Set](DirectCast(_container, RECOST01Table).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Returns the child at position rowIndex among the RECOST01ST01 rows whose REFPKEY equals
      ''' this PKEY. If there are too few and ensureRow is False, it returns Nothing. If ensureRow
      ''' is True, it appends rows until the loop condition, which re-reads rows.Count, holds. For
      ''' example, with 2 children and rowIndex 4, rows with IDX 2, 3 and 4 are added as the
      ''' collection grows, and the one with IDX 4 is returned.
      ''' </summary>
      Default Public ReadOnly Property RECOST01ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row
        Get
          Dim result As RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row
          Dim childTable As RECOST01ST01View.RECOST01ST01Table = DirectCast(GetSafeChildTableProperties("RECOST01ST01"), RECOST01ST01View.RECOST01ST01Table)
          Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count > rowIndex Then
            result = DirectCast(rows(rowIndex), RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row)
          ElseIf ensureRow Then
            Do
              result = DirectCast(childTable.NewRow(), RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row)
              ' The GUID in "N" format is 32 hex digits with no hyphens. It replaces the
              ' RowIdentifier that InitRow stored as PKEY.
              result.PKEY = Guid.NewGuid().ToString("N")
              result.REFPKEY = PKEY
              ' IDX is the child count taken before this row is added, so new rows get consecutive
              ' positions after the existing ones.
              result.IDX = rows.Count
              childTable.AddRow(result)
            Loop While rows.Count <= rowIndex
          Else
            result = Nothing
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Returns every matching child from the REFPKEY index as typed rows. It creates nothing, and
      ''' the sequence is empty when the row has no children.
      ''' </summary>
      Public ReadOnly Property RECOST01ST01_Rows As IEnumerable(Of RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row)
        Get
          Dim childTable As RECOST01ST01View.RECOST01ST01Table = DirectCast(GetSafeChildTableProperties("RECOST01ST01"), RECOST01ST01View.RECOST01ST01Table)
          Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of RECOST01ST01View.RECOST01ST01Table.RECOST01ST01Row)()
        End Get
      End Property

      ''' <summary>
      ''' Returns the first classification child of this row. If there is none, it creates, keys and
      ''' adds one, so the result is never Nothing, but a read can add a row to the child table.
      ''' Rows created here keep the default IDX of 0.
      ''' </summary>
      Public ReadOnly Property CLASSIFICATION_ID_Row As CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
        Get
          Dim result As CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
          Dim childTable As CLASSIFICATION_IDTable = DirectCast(GetSafeChildTableProperties("CLASSIFICATION_ID"), CLASSIFICATION_IDTable)
          Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
          If rows.Count <> 0 Then
            result = DirectCast(rows(0), CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
          Else
            result = DirectCast(childTable.NewRow(), CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
            result.PKEY = Guid.NewGuid().ToString("N")
            result.REFPKEY = PKEY
            childTable.AddRow(result)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Both the getter and the setter go through CLASSIFICATION_ID_Row, so either one creates the
      ''' classification row if it is missing.
      ''' </summary>
      Public Property CLASSIFICATION_ID As String
        Get
          Return CLASSIFICATION_ID_Row.VALUEDB
        End Get
        Set
          ' The With block evaluates CLASSIFICATION_ID_Row once, so the comparison and both
          ' assignments act on the same row without repeating the index lookup.
          With CLASSIFICATION_ID_Row
            ' The row changes only when CommonFunctions.Compare.[String] reports the stored
            ' VALUEDB and the new value as unequal. In that case VALUEDB and VALUE both receive
            ' the same value.
            If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which the CLASSIFICATION_ID setter keeps equal to VALUEDB. VALUE can still
      ''' be changed on its own through the classification row or the view column.
      ''' </summary>
      Public ReadOnly Property CLASSIFICATION_ID_DESC As String
        Get
          Return CLASSIFICATION_ID_Row.VALUE
        End Get
      End Property


  End Class   ' --- End of Row definition class --- ''

#End Region

#End Region


#Region " Meta data definition "

    ''' <summary>
    ''' Must agree with the type that NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RECOST01Row)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.ClassifiedList
      End Get
    End Property

#End Region

  End Class    ' --- End of Table definition class --- ''
#End Region


#Region " Table class - CLASSIFICATION_ID "
  '------------------------------------------------------------
  Public Class CLASSIFICATION_IDTable : Inherits ObroFen.Data.Specialized.ModelTable

#Region " Column definitions "

    ''' <summary>
    ''' Classification table: each row is linked to a RECOST01 row through REFPKEY. The RECOST01 row
    ''' accessor reads only the first matching row.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

    '------------------------------------------------------------
    Protected Sub New()
      MyBase.New("CLASSIFICATION_ID")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Created by RECOST01Table.CreateChildTables with that table as parent. It adds columns only,
    ''' with no child tables or relations of its own.
    ''' </summary>
    Public Sub New(parentTable As RECOST01Table)
      MyBase.New("CLASSIFICATION_ID", parentTable)
      AddColumns()
      InitClass()
    End Sub
    '--------------------------------------------------------------------------------
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' The copy starts from the bare protected constructor and is then passed to InitClone.
      Return InitClone(New CLASSIFICATION_IDTable())
    End Function
    '------------------------------------------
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

#Region " Intrinsic Table functions "

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' As in RECOST01Table, a new row's primary key starts as its RowIdentifier.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New CLASSIFICATION_IDRow(Me))
    End Function

#End Region

#Region " Meta data definition "

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(CLASSIFICATION_IDRow)
      End Get
    End Property
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.PropertyTable
      End Get
    End Property

#End Region

#Region " Row Definition "

    ''' <summary>
    ''' Typed row class. Each property casts _container to CLASSIFICATION_IDTable and reads or
    ''' writes through its column objects.
    ''' </summary>
    Public Class CLASSIFICATION_IDRow : Inherits ObroFen.Data.ModelRow

      Public Sub New(table As CLASSIFICATION_IDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).PKEYColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).REFPKEYColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).IDXColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEFICColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](DirectCast(_container, CLASSIFICATION_IDTable).VALUEDBColumn)
        End Get
        Set
          [Set](DirectCast(_container, CLASSIFICATION_IDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class   ' --- End of Row definition class --- ''

#End Region

  End Class    ' --- End of Table definition class --- ''
#End Region


#Region " View Clases  - RECOST01Table "
  Partial Public Class RECOST01RowView : Inherits ModelRowView
    ''' <summary>
    ''' The display names pair each view column with the RECOST01Row property that reads the same
    ''' field. VALUE is shown as CLASSIFICATION_ID_DESC, and VALUEDB, further down, is shown as
    ''' CLASSIFICATION_ID.
    ''' </summary>
    <DisplayName("CLASSIFICATION_ID_DESC")>
    Public Property CLASSIFICATION_ID_VALUE As String
      Get
        ' The view columns are typed ModelColumn(Of String, String), and each accessor casts them
        ' to ModelColumn(Of String) for Get and Set. This DirectCast succeeds only if the first
        ' type converts to the second.
        Return [Get](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEColumn, ModelColumn(Of String)))
      End Get
      Set
        [Set](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEColumn, ModelColumn(Of String)), value)
      End Set
    End Property


    <DisplayName("CLASSIFICATION_ID_VALUEFIC")>
    Public Property CLASSIFICATION_ID_VALUEFIC As String
      Get
        Return [Get](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEFICColumn, ModelColumn(Of String)))
      End Get
      Set
        [Set](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEFICColumn, ModelColumn(Of String)), value)
      End Set
    End Property


    <DisplayName("CLASSIFICATION_ID_VALUEQMODE")>
    Public Property CLASSIFICATION_ID_VALUEQMODE As String
      Get
        Return [Get](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEQMODEColumn, ModelColumn(Of String)))
      End Get
      Set
        [Set](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEQMODEColumn, ModelColumn(Of String)), value)
      End Set
    End Property


    <DisplayName("CLASSIFICATION_ID_VALUEINFOCONDPARAM")>
    Public Property CLASSIFICATION_ID_VALUEINFOCONDPARAM As String
      Get
        Return [Get](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
      End Get
      Set
        [Set](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
      End Set
    End Property


    ''' <summary>
    ''' This view column maps to VALUEDB, the value that RECOST01Row.CLASSIFICATION_ID reads and
    ''' writes.
    ''' </summary>
    <DisplayName("CLASSIFICATION_ID")>
    Public Property CLASSIFICATION_ID_VALUEDB As String
      Get
        Return [Get](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEDBColumn, ModelColumn(Of String)))
      End Get
      Set
        [Set](DirectCast(DirectCast(_container, RECOST01View).CLASSIFICATION_ID_VALUEDBColumn, ModelColumn(Of String)), value)
      End Set
    End Property


  End Class   ' --- RECOST01RowView ---'


#End Region


End Class


End Namespace
