' Defines a string-valued child table of the ADRS table, keyed by PKEY, REFPKEY and IDX, plus a
' view that exposes five of its value columns under names prefixed with HOCDBEZVGRBER_.
' HOCDBEZVGRBERTable owns the raw columns and rows. Its CreateView chooses a view constructor by
' the runtime type of the parent row. The view's CreateColumns fetches the table from _tables
' under the key "HOCDBEZVGRBER" and wraps each value column in a ModelColumn(Of String, String).
' NewRow wraps inner table rows in HOCDBEZVGRBERRowView, whose properties read and write through
' those view columns rather than the table columns.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.ADRS
Partial Public Class HOCDBEZVGRBERView
  Inherits ObroFen.Data.Specialized.ModelView


#Region " protected: Column Declarations "

  ''' <summary>
  ''' These view-side columns are Nothing until CreateColumns assigns them, so the accessors below
  ''' return Nothing if read earlier.
  ''' </summary>
  Protected _HOCDBEZVGRBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _HOCDBEZVGRBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _HOCDBEZVGRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _HOCDBEZVGRBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region " Friend: New and Clone Constructor "

  ''' <summary>
  ''' Builds a view over the whole table with no parent row; CreateView uses this when parentRow is
  ''' Nothing. Every constructor passes the same view name "ADRS_HOCDBEZVGRBER".
  ''' </summary>
  Public Sub New(ByVal mt As HOCDBEZVGRBERView.HOCDBEZVGRBERTable)
    MyBase.New("ADRS_HOCDBEZVGRBER", mt)
  End Sub


#End Region

#Region " New Constructors "


  ''' <summary>
  ''' There are four overloads, one per parent row type CreateView can meet: an ADRS row view, an
  ''' ADRS table row, or a row view or row of this same table. Each forwards the row and relation
  ''' unchanged to the base constructor.
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
    MyBase.New("ADRS_HOCDBEZVGRBER", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
    MyBase.New("ADRS_HOCDBEZVGRBER", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As HOCDBEZVGRBERView.HOCDBEZVGRBERRowView, ByVal relation As ModelRelation)
    MyBase.New("ADRS_HOCDBEZVGRBER", parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow, ByVal relation As ModelRelation)
    MyBase.New("ADRS_HOCDBEZVGRBER", parentRow, relation)
  End Sub
#End Region


  ''' <summary>
  ''' The table is looked up by the key "HOCDBEZVGRBER", so CType throws InvalidCastException if
  ''' that entry holds another table type. Only the five value columns are wrapped, so PKEY, REFPKEY
  ''' and IDX are not reachable through the view. Each wrapper passes Nothing for both middle
  ''' arguments and an empty filter array, and the Columns.Add order fixes the view's column order.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim table As HOCDBEZVGRBERTable = CType(_tables.Value("HOCDBEZVGRBER"), HOCDBEZVGRBERTable)

    _HOCDBEZVGRBER_VALUEColumn = New ModelColumn(Of String, String)("HOCDBEZVGRBER_VALUE", table.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_HOCDBEZVGRBER_VALUEColumn)

    _HOCDBEZVGRBER_VALUEFICColumn = New ModelColumn(Of String, String)("HOCDBEZVGRBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_HOCDBEZVGRBER_VALUEFICColumn)

    _HOCDBEZVGRBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HOCDBEZVGRBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_HOCDBEZVGRBER_VALUEQMODEColumn)

    _HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HOCDBEZVGRBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn)

    _HOCDBEZVGRBER_VALUEDBColumn = New ModelColumn(Of String, String)("HOCDBEZVGRBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
    Columns.Add(_HOCDBEZVGRBER_VALUEDBColumn)

  End Sub


#Region " Public Column Accessors "

  Public ReadOnly Property HOCDBEZVGRBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      Return _HOCDBEZVGRBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property HOCDBEZVGRBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return _HOCDBEZVGRBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property HOCDBEZVGRBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return _HOCDBEZVGRBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return _HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property HOCDBEZVGRBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return _HOCDBEZVGRBER_VALUEDBColumn
    End Get
  End Property
#End Region

  ''' <summary>
  ''' CType throws InvalidCastException if innerRow is not a HOCDBEZVGRBERRow, so only rows of this
  ''' table can be wrapped.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
    Return New HOCDBEZVGRBERRowView(Me, CType(innerRow, HOCDBEZVGRBERTable.HOCDBEZVGRBERRow))
  End Function

  ''' <summary>
  ''' Reports the wrapper type that NewRow produces, so callers can tell which row class this view
  ''' yields.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(HOCDBEZVGRBERRowView)
    End Get
  End Property

End Class

Partial Public Class HOCDBEZVGRBERView

  Public Class HOCDBEZVGRBERTable
    Inherits ObroFen.Data.Specialized.ModelTable
#Region " protected: Column Declarations "
    ''' <summary>
    ''' PKEY is the only column flagged IsPKey, and InitRow fills it. IDX defaults to 0, and every
    ''' string column defaults to Nothing.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
    Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
    Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

#End Region


#Region " Constructors"
    ''' <summary>
    ''' Both constructors add the columns before calling InitClass, so the schema already exists
    ''' when InitClass runs. This parameterless form has no parent table and is the one Clone uses.
    ''' </summary>
    Protected Sub New()
      MyBase.New("HOCDBEZVGRBER")
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New("HOCDBEZVGRBER", parentTable)
      AddColumns()
      InitClass()
    End Sub
#End Region

    ''' <summary>
    ''' Clone starts from a fresh, parentless table whose columns are already added, then lets
    ''' InitClone fill it from this instance.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New HOCDBEZVGRBERTable)
    End Function


#Region " Table Schema "

#Region " Columns"
    ''' <summary>
    ''' The Add order sets column positions: PKEY first, then REFPKEY, IDX and the five value
    ''' columns.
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
#End Region

    ''' <summary>
    ''' The checks run in order, and the first TypeOf match wins. For example, an
    ''' ADRSView.ADRSTable.ADRSRow fails the Nothing and ADRSRowView tests and reaches the ADRSRow
    ''' branch. Any unlisted row type falls through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
      If (parentRow Is Nothing) Then
        CreateView = New HOCDBEZVGRBERView(Me)
      ElseIf (TypeOf parentRow Is ADRSView.ADRSRowView) Then
        CreateView = New HOCDBEZVGRBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf (TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow) Then
        CreateView = New HOCDBEZVGRBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf (TypeOf parentRow Is HOCDBEZVGRBERView.HOCDBEZVGRBERRowView) Then
        CreateView = New HOCDBEZVGRBERView(DirectCast(parentRow, HOCDBEZVGRBERView.HOCDBEZVGRBERRowView), parentRelation)
      ElseIf (TypeOf parentRow Is HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow) Then
        CreateView = New HOCDBEZVGRBERView(DirectCast(parentRow, HOCDBEZVGRBERView.HOCDBEZVGRBERTable.HOCDBEZVGRBERRow), parentRelation)
      Else
        CreateView = MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function
#End Region

    ''' <summary>
    ''' Copies the row's RowIdentifier into the primary key column, so each row made by NewRow has a
    ''' key before any caller sets PKEY.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Every new row passes through InitRow, so PKEY is already filled when the row is returned.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New HOCDBEZVGRBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(HOCDBEZVGRBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this table as an extension table rather than a primary one, for code that branches on
    ''' TableKind.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As enumTableKind
      Get
        Return enumTableKind.ExtensionTable
      End Get
    End Property


#Region " Inner Class Table Row HOCDBEZVGRBERRowView"
    ''' <summary>
    ''' Each property casts _container to HOCDBEZVGRBERTable to reach its column, so a row must
    ''' belong to a table of this type. Otherwise any property access throws InvalidCastException.
    ''' </summary>
    Public Class HOCDBEZVGRBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(ByVal table As HOCDBEZVGRBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).PKEYColumn, value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).REFPKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).REFPKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' IDX is the only non-string column; it is read and written as Integer and defaults to 0.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, HOCDBEZVGRBERTable).IDXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(CType(_container, HOCDBEZVGRBERTable).IDXColumn, value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEColumn, value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEFICColumn, value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(CType(_container, HOCDBEZVGRBERTable).VALUEDBColumn, value)
        End Set
      End Property
    End Class
#End Region

  End Class

  Partial Public Class HOCDBEZVGRBERRowView
    Inherits ModelRowView

    ''' <summary>
    ''' DisplayName sets the label that TypeDescriptor-based tools show, and it can differ from the
    ''' property name. For example, HOCDBEZVGRBER_VALUE is labelled "HOCDBEZVGRBER_DESC".
    ''' </summary>
    <DisplayName("HOCDBEZVGRBER_DESC")>
    Public Property HOCDBEZVGRBER_VALUE() As String
      Get
        Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' This property and the next two use the bare table column name as their label, without the
    ''' HOCDBEZVGRBER_ prefix.
    ''' </summary>
    <DisplayName("VALUEFIC")>
    Public Property HOCDBEZVGRBER_VALUEFIC() As String
      Get
        Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEFICColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEFICColumn, value)
      End Set
    End Property

    <DisplayName("VALUEQMODE")>
    Public Property HOCDBEZVGRBER_VALUEQMODE() As String
      Get
        Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEQMODEColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEQMODEColumn, value)
      End Set
    End Property

    <DisplayName("VALUEINFOCONDPARAM")>
    Public Property HOCDBEZVGRBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property

    ''' <summary>
    ''' HOCDBEZVGRBER_VALUEDB is labelled "HOCDBEZVGRBER", the same text as the table name.
    ''' </summary>
    <DisplayName("HOCDBEZVGRBER")>
    Public Property HOCDBEZVGRBER_VALUEDB() As String
      Get
        ' Like every row-view property, this goes through the view column on _container cast to
        ' HOCDBEZVGRBERView. It throws InvalidCastException if the row view belongs to another
        ' view type.
        Return Me.Get(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEDBColumn)
      End Get
      Set(ByVal value As String)
        Me.Set(Of String)(CType(_container, HOCDBEZVGRBERView).HOCDBEZVGRBER_VALUEDBColumn, value)
      End Set
    End Property
  End Class

End Class
End Namespace
