' Typed model layer for the USERDATAENIDBER sub-table. The nested table defines thirteen stored
' columns, and its rows expose them as typed properties. The outer view republishes ten of those
' columns under names prefixed with USERDATAENIDBER_. The table's CreateView decides whether a
' view covers the whole table or hangs under one parent row and relation. NewRow wraps each table
' row in a row view, whose properties read and write through the column objects that CreateColumns
' assigns. New table rows get their primary key from their own object identifier.
Imports System.Data.Common

Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces


Namespace Data.Specialized

Partial Public Class USERDATAENIDBERView

  Inherits ModelView

  ''' <summary>
  ''' Root view over a whole table, with no parent row.
  ''' </summary>
  Public Sub New(dt As USERDATAENIDBERTable)
    ' The name uses the parent table's name when the table has one and otherwise the table's own
    ' name. For example, a parent table named ORDERS gives "ORDERS_USERDATAENIDBER".
    MyBase.New($"{ If(dt.ParentTable, dt).Name }_USERDATAENIDBER", dt)
  End Sub

  ''' <summary>
  ''' View limited to one parent row view and relation. Its name comes from the table behind that
  ''' row's view.
  ''' </summary>
  Public Sub New(parentRow As ModelRowView, relation As ModelRelation)
    MyBase.New($"{ parentRow.View.Table.Name }_USERDATAENIDBER", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Same as the row-view constructor, but for a plain table row, so the name comes from the row's
  ''' own table.
  ''' </summary>
  Public Sub New(parentRow As ModelRow, relation As ModelRelation)
    MyBase.New($"{ parentRow.Table.Name }_USERDATAENIDBER", parentRow, relation)
  End Sub


  ''' <summary>
  ''' Builds the view's columns, mapping each one to the same-named column of the USERDATAENIDBER
  ''' table through Table(...). Only the ten data columns are mapped; PKEY, REFPKEY and IDX get no
  ''' view column. Each column is added right after it is created, so the Columns order is the five
  ''' ID columns and then the five VALUE columns.
  ''' </summary>
  Protected Overrides Sub CreateColumns()

    _USERDATAENIDBER_IDColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_ID", Table("USERDATAENIDBER", "ID"))
    Columns.Add(_USERDATAENIDBER_IDColumn)
    _USERDATAENIDBER_IDFICColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_IDFIC", Table("USERDATAENIDBER", "IDFIC"))
    Columns.Add(_USERDATAENIDBER_IDFICColumn)
    _USERDATAENIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_IDQMODE", Table("USERDATAENIDBER", "IDQMODE"))
    Columns.Add(_USERDATAENIDBER_IDQMODEColumn)
    _USERDATAENIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_IDINFOCONDPARAM", Table("USERDATAENIDBER", "IDINFOCONDPARAM"))
    Columns.Add(_USERDATAENIDBER_IDINFOCONDPARAMColumn)
    _USERDATAENIDBER_IDDBColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_IDDB", Table("USERDATAENIDBER", "IDDB"))
    Columns.Add(_USERDATAENIDBER_IDDBColumn)
    
    ' The VALUE group mirrors the ID group suffix for suffix (FIC, QMODE, INFOCONDPARAM, DB), so a
    ' change to one group usually needs the same change in the other.
    _USERDATAENIDBER_VALUEColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_VALUE", Table("USERDATAENIDBER", "VALUE"))
    Columns.Add(_USERDATAENIDBER_VALUEColumn)
    _USERDATAENIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_VALUEFIC", Table("USERDATAENIDBER", "VALUEFIC"))
    Columns.Add(_USERDATAENIDBER_VALUEFICColumn)
    _USERDATAENIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_VALUEQMODE", Table("USERDATAENIDBER", "VALUEQMODE"))
    Columns.Add(_USERDATAENIDBER_VALUEQMODEColumn)
    _USERDATAENIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_VALUEINFOCONDPARAM", Table("USERDATAENIDBER", "VALUEINFOCONDPARAM"))
    Columns.Add(_USERDATAENIDBER_VALUEINFOCONDPARAMColumn)
    _USERDATAENIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("USERDATAENIDBER_VALUEDB", Table("USERDATAENIDBER", "VALUEDB"))
    Columns.Add(_USERDATAENIDBER_VALUEDBColumn)

  End Sub

  ''' <summary>
  ''' Each column property returns a field assigned in CreateColumns, so it is Nothing until
  ''' CreateColumns has run. Row views find their values through these properties.
  ''' </summary>
  Public ReadOnly Property USERDATAENIDBER_IDColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_IDColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_IDFICColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_IDFICColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_IDQMODEColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_IDINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_IDDBColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_IDDBColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property USERDATAENIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _USERDATAENIDBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Hands loadable straight to the base class and adds nothing, so loading works exactly as in
  ''' ModelView.
  ''' </summary>
  Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
    MyBase.AddLoadedHandler(loadable)
  End Sub

  ''' <summary>
  ''' Wraps a base row in the typed row view for this view.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    ' CType throws InvalidCastException if innerRow is not a USERDATAENIDBERRow, so this view may
    ' only be given rows from USERDATAENIDBERTable.
    Return New USERDATAENIDBERRowView(Me, CType(innerRow, USERDATAENIDBERView.USERDATAENIDBERTable.USERDATAENIDBERRow))
  End Function

  ''' <summary>
  ''' Matches the type that NewRow produces.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(USERDATAENIDBERRowView)
    End Get
  End Property

  ''' <summary>
  ''' Row view whose properties go through the base Get and Set with the view's column objects, not
  ''' through the inner row's own properties.
  ''' </summary>
  Public Class USERDATAENIDBERRowView
    Inherits ModelRowView

    Public Sub New(container As USERDATAENIDBERView, innerRow As USERDATAENIDBERView.USERDATAENIDBERTable.USERDATAENIDBERRow)
      ' Passes the container view's _parentRow, so every row view shares the parent row held by
      ' the view that created it.
      MyBase.New(container, container._parentRow, innerRow)
    End Sub

    Public Property USERDATAENIDBER_ID() As String
      Get
        ' Casts _container back to the view to reach its typed column. Setting the property goes
        ' through the same column.
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_IDFIC() As String
      Get
        ' The remaining properties follow the same pattern. They pass the view column, and
        ' CreateColumns links that view column to the table column of the same suffix.
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDFICColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDFICColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_IDQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDQMODEColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDQMODEColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_IDINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDINFOCONDPARAMColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDINFOCONDPARAMColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_IDDB() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDDBColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_IDDBColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER

    Public Property USERDATAENIDBER_VALUE() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_VALUEFIC() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEFICColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEFICColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_VALUEQMODE() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEQMODEColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEQMODEColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER

    Public Property USERDATAENIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEINFOCONDPARAMColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
    Public Property USERDATAENIDBER_VALUEDB() As String
      Get
        Return [Get](Of String)(CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEDBColumn)
      End Get
      Set
        [Set](CType(_container, USERDATAENIDBERView).USERDATAENIDBER_VALUEDBColumn, Value)
      End Set
    End Property
    ' From table USERDATAENIDBER
  End Class

  ' From table USERDATAENIDBER

  Partial Public Class USERDATAENIDBERTable
    Inherits ModelTable

    ''' <summary>
    ''' Creates the table under the name USERDATAENIDBER beneath parentTable. It builds every column
    ''' first, then adds them, and only then calls InitClass.
    ''' </summary>
    Public Sub New(parentTable As ModelTable)
      MyBase.New("USERDATAENIDBER", parentTable)
      ' PKEY is the only column flagged as primary key, and InitRow fills it for each new row.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      ' IDX is the only Integer column; every other column holds strings.
      IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
      IDColumn = New ModelColumn(Of String)("ID", Nothing)
      IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
      IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
      IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      ' This add order fixes the column order: PKEY, REFPKEY, IDX, the five ID columns, then the
      ' five VALUE columns.
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
      Columns.Add(IDColumn)
      Columns.Add(IDFICColumn)
      Columns.Add(IDQMODEColumn)
      Columns.Add(IDINFOCONDPARAMColumn)
      Columns.Add(IDDBColumn)
      Columns.Add(VALUEColumn)
      Columns.Add(VALUEFICColumn)
      Columns.Add(VALUEQMODEColumn)
      Columns.Add(VALUEINFOCONDPARAMColumn)
      Columns.Add(VALUEDBColumn)

      ' Runs after all thirteen columns are in Columns, so InitClass sees the complete set.
      InitClass()
    End Sub

    ''' <summary>
    ''' Picks the view constructor from the parent row. Nothing gives a root view over this table, a
    ''' ModelRowView gives a view under a view row, and a ModelRow gives a view under a table row.
    ''' ModelRowView is tested first, so an object that passes both checks takes the row-view
    ''' constructor.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As Data.ModelView
      ' A missing parent row means the view spans the whole table, and parentRelation is ignored.
      If parentRow Is Nothing Then
        Return New USERDATAENIDBERView(Me)
      ElseIf TypeOf parentRow Is ModelRowView Then
        ' DirectCast is certain to succeed here because the TypeOf check on the line above has
        ' just passed.
        Return New USERDATAENIDBERView(DirectCast(parentRow, ModelRowView), parentRelation)
      ElseIf TypeOf parentRow Is ModelRow Then
        Return New USERDATAENIDBERView(DirectCast(parentRow, ModelRow), parentRelation)
      End If
      ' Reached only when parentRow is neither a ModelRowView nor a ModelRow.
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    ''' <summary>
    ''' Writes the row's ObjectIdentifier into the primary key column, so a new row has a key before
    ''' any data is set. It then returns the same row so NewRow can hand it straight back.
    ''' </summary>
    Protected Overrides Function InitRow(result As ModelRow) As ModelRow
      result(PrimaryKeyColumn) = result.ObjectIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every row created here goes through InitRow and so gets its key. A USERDATAENIDBERRow built
    ''' directly with New does not.
    ''' </summary>
    Public Overloads Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Reports this table as a sub-table of its parent rather than a top-level table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As enumTableKind
      Get
        Return enumTableKind.SubTable
      End Get
    End Property

    ''' <summary>
    ''' Typed table row. Each property reaches its column by casting _container to
    ''' USERDATAENIDBERTable.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ModelRow

      Public Sub New(table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Holds the ObjectIdentifier written by InitRow unless a caller overwrites it.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
        End Set
      End Property

      Public Property REFPKEY() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Declared Integer to match IDXColumn, which is a ModelColumn(Of Integer).
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
        End Set
      End Property

      Public Property ID() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).IDColumn, Value)
        End Set
      End Property

      Public Property IDFIC() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
        End Set
      End Property

      Public Property IDQMODE() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property

      Public Property IDINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      Public Property IDDB() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' The brackets only let the name serve as an identifier; the property is still called VALUE.
      ''' </summary>
      Public Property [VALUE]() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
        End Set
      End Property

      Public Property [VALUEFIC]() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property

      Public Property [VALUEQMODE]() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <summary>
      ''' Last data column; the VALUEDB column in the view maps to it in CreateColumns.
      ''' </summary>
      Public Property VALUEDB() As String
        Get
          Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set
          [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

    End Class

    ' From table USERDATAENIDBER
  End Class

End Class

End Namespace
