' Defines a child table that can sit under an ADRS table, together with a view that exposes the
' row's eight value columns under prefixed names. VIELZWMULTIIDBERTable holds the stored columns,
' including PKEY, REFPKEY and IDX. It builds rows whose key is filled from their row identifier,
' and its CreateView picks a view constructor from the parent row's type. The view's CreateColumns
' binds each view column to the matching table column, and NewRow wraps each table row in a
' VIELZWMULTIIDBERRowView. Both row classes read and write values by casting their container to
' the owning table or view to find the column object.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.ComponentModel
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common

Imports ObroFen.Modeling

Namespace BaseTypes.P6.ADRS

#Region "Classed Tables/Rows and Views/RowViews"

''' <summary>
''' The column fields stay Nothing until CreateColumns runs. Before then, the column properties
''' return Nothing and the row view accessors pass Nothing to Get and Set.
''' </summary>
Public Class VIELZWMULTIIDBERView
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' Only the eight value columns are mirrored in the view; PKEY, REFPKEY and IDX are reachable
  ''' only through the table row.
  ''' </summary>
  Protected _VIELZWMULTIIDBER_VALUEColumn As ModelColumn(Of String, String)
  Protected _VIELZWMULTIIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Protected _VIELZWMULTIIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Protected _VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Protected _VIELZWMULTIIDBER_VALUEDBColumn As ModelColumn(Of String, String)
  Protected _VIELZWMULTIIDBER_VALUE1Column As ModelColumn(Of String, String)
  Protected _VIELZWMULTIIDBER_VALUE2Column As ModelColumn(Of Double, Double)
  Protected _VIELZWMULTIIDBER_VALUE3Column As ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds a view over the whole table with no parent; CreateView takes this path when it is given
  ''' no parent row.
  ''' </summary>
  Public Sub New(mt As VIELZWMULTIIDBERTable)
    MyBase.New("ADRS_VIELZWMULTIIDBER", mt)
  End Sub


  ''' <summary>
  ''' The four parent-row constructors differ only in the parent's static type. Each forwards the
  ''' row and relation with the same view name the root constructor uses.
  ''' </summary>
  Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
    MyBase.New("ADRS_VIELZWMULTIIDBER", parentRow, relation)
  End Sub


  ''' <summary>
  ''' ADRSRow and ADRSRowView parents each get their own overload, so CreateView can pass the row
  ''' after a single cast.
  ''' </summary>
  Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
    MyBase.New("ADRS_VIELZWMULTIIDBER", parentRow, relation)
  End Sub


  Public Sub New(parentRow As VIELZWMULTIIDBERRowView, relation As ModelRelation)
    MyBase.New("ADRS_VIELZWMULTIIDBER", parentRow, relation)
  End Sub


  Public Sub New(parentRow As VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow, relation As ModelRelation)
    MyBase.New("ADRS_VIELZWMULTIIDBER", parentRow, relation)
  End Sub


  Protected Overrides Sub CreateColumns()
    ' Looks up the table in _tables under the same string the table passes to its own base
    ' constructor, "VIELZWMULTIIDBER".
    Dim tab As VIELZWMULTIIDBERTable = CType(_tables("VIELZWMULTIIDBER"), VIELZWMULTIIDBERTable)


    ' Each view column gets the VIELZWMULTIIDBER_ prefix and is bound to the same-named table
    ' column, e.g. VIELZWMULTIIDBER_VALUE1 uses tab.VALUE1Column. A new value column has to be
    ' added here, in the table and in the row view.
    Me._VIELZWMULTIIDBER_VALUEColumn = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUE", tab.VALUEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUEColumn)

    Me._VIELZWMULTIIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUEFIC", tab.VALUEFICColumn, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUEFICColumn)

    Me._VIELZWMULTIIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUEQMODE", tab.VALUEQMODEColumn, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUEQMODEColumn)

    Me._VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUEINFOCONDPARAM", tab.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn)

    Me._VIELZWMULTIIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUEDB", tab.VALUEDBColumn, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUEDBColumn)

    Me._VIELZWMULTIIDBER_VALUE1Column = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUE1", tab.VALUE1Column, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUE1Column)

    ' VALUE2 is the only Double column, and the only one given 0 rather than Nothing as its last
    ' argument.
    Me._VIELZWMULTIIDBER_VALUE2Column = New ModelColumn(Of Double, Double)("VIELZWMULTIIDBER_VALUE2", tab.VALUE2Column, Nothing, 0)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUE2Column)

    Me._VIELZWMULTIIDBER_VALUE3Column = New ModelColumn(Of String, String)("VIELZWMULTIIDBER_VALUE3", tab.VALUE3Column, Nothing, Nothing)
    Me.Columns.Add(Me._VIELZWMULTIIDBER_VALUE3Column)

  End Sub

  Public ReadOnly Property VIELZWMULTIIDBER_VALUEColumn() As ModelColumn(Of String, String)
    Get
      ' Like the other column properties, this returns Nothing until CreateColumns has run.
      Return Me._VIELZWMULTIIDBER_VALUEColumn
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
    Get
      Return Me._VIELZWMULTIIDBER_VALUEFICColumn
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
    Get
      Return Me._VIELZWMULTIIDBER_VALUEQMODEColumn
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
    Get
      Return Me._VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
    Get
      Return Me._VIELZWMULTIIDBER_VALUEDBColumn
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUE1Column() As ModelColumn(Of String, String)
    Get
      Return Me._VIELZWMULTIIDBER_VALUE1Column
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUE2Column() As ModelColumn(Of Double, Double)
    Get
      Return Me._VIELZWMULTIIDBER_VALUE2Column
    End Get
  End Property


  Public ReadOnly Property VIELZWMULTIIDBER_VALUE3Column() As ModelColumn(Of String, String)
    Get
      Return Me._VIELZWMULTIIDBER_VALUE3Column
    End Get
  End Property


  ''' <summary>
  ''' Called for each inner table row. The CType throws InvalidCastException if the row is not a
  ''' VIELZWMULTIIDBERRow, so this view works only over rows of this table type.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New VIELZWMULTIIDBERRowView(Me, CType(innerRow, VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow))
  End Function

  ''' <summary>
  ''' Reports the row view class that NewRow produces, not the stored row class.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      Return GetType(VIELZWMULTIIDBERRowView)
    End Get
  End Property


  ''' <summary>
  ''' Weak child table whose rows carry PKEY, REFPKEY and IDX alongside the eight value columns.
  ''' Both constructors add all eleven columns before calling InitClass.
  ''' </summary>
  Public Class VIELZWMULTIIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' PKEY is the only column flagged IsPKey; InitRow fills the base PrimaryKeyColumn of every row
    ''' that NewRow creates.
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
    Public ReadOnly VALUE2Column As New ModelColumn(Of Double)("VALUE2")
    Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3")
    ''' <summary>
    ''' Parameterless form used by Clone; it creates the table without a parent ADRS table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("VIELZWMULTIIDBER")
      Me.AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As ADRSView.ADRSTable)
      MyBase.New("VIELZWMULTIIDBER", parentTable)
      Me.AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Passes InitClone a fresh, parentless instance from the protected constructor, which
      ' already holds all eleven columns.
      Return InitClone(New VIELZWMULTIIDBERTable)
    End Function

    Protected Sub AddColumns()
      ' The add order fixes the order in Columns: PKEY comes first and VALUE3 last.
      Me.Columns.Add(PKEYColumn)
      Me.Columns.Add(REFPKEYColumn)
      Me.Columns.Add(IDXColumn)
      Me.Columns.Add(VALUEColumn)
      Me.Columns.Add(VALUEFICColumn)
      Me.Columns.Add(VALUEQMODEColumn)
      Me.Columns.Add(VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(VALUEDBColumn)
      Me.Columns.Add(VALUE1Column)
      ' Only VALUE1 gets a ColFunction extended property, set right after the column joins the
      ' collection.
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Me.Columns.Add(VALUE2Column)
      Me.Columns.Add(VALUE3Column)
    End Sub

    ''' <summary>
    ''' Chooses a view constructor by the runtime type of parentRow. Nothing gives a root view over
    ''' this table. The two ADRS row types, and this view's own row and row view types, give a
    ''' related view. Any other parent falls through to the base CreateView. For example, a
    ''' VIELZWMULTIIDBERRow parent reaches the last ElseIf and is passed on with parentRelation
    ''' unchanged.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
      If parentRow Is Nothing Then
        Return New VIELZWMULTIIDBERView(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New VIELZWMULTIIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New VIELZWMULTIIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is VIELZWMULTIIDBERView.VIELZWMULTIIDBERRowView Then
        Return New VIELZWMULTIIDBERView(CType(parentRow, VIELZWMULTIIDBERView.VIELZWMULTIIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow Then
        Return New VIELZWMULTIIDBERView(CType(parentRow, VIELZWMULTIIDBERView.VIELZWMULTIIDBERTable.VIELZWMULTIIDBERRow), parentRelation)
      End If
      Return MyBase.CreateView(parentRelation, parentRow)
    End Function

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Stamps each new row's primary key with its RowIdentifier, so a row from NewRow starts with
      ' its key already set to that identifier.
      result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New VIELZWMULTIIDBERRow(Me))
    End Function


    ''' <summary>
    ''' Reports the stored row class that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(VIELZWMULTIIDBERRow)
      End Get
    End Property


    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.weakTable
      End Get
    End Property

    ''' <summary>
    ''' Stored row. Each accessor casts _container to VIELZWMULTIIDBERTable to find its column, so
    ''' the row must belong to such a table or the cast throws.
    ''' </summary>
    Public Class VIELZWMULTIIDBERRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As VIELZWMULTIIDBERTable)
        MyBase.New(table)
      End Sub


      ''' <summary>
      ''' PKEY is set by InitRow when the table creates the row; assigning it later overwrites that
      ''' identifier-based key.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).PKEYColumn, value)
        End Set
      End Property


      Public Property REFPKEY() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).REFPKEYColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' IDX is the only Integer column on the row, and VALUE2 the only Double one.
      ''' </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(Of Integer)(CType(_container, VIELZWMULTIIDBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(_container, VIELZWMULTIIDBERTable).IDXColumn, value)
        End Set
      End Property


      Public Property VALUE() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEColumn, value)
        End Set
      End Property


      Public Property VALUEFIC() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEFICColumn, value)
        End Set
      End Property


      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEQMODEColumn, value)
        End Set
      End Property


      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      Public Property VALUEDB() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUEDBColumn, value)
        End Set
      End Property


      Public Property VALUE1() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUE1Column, value)
        End Set
      End Property


      Public Property VALUE2() As Double
        Get
          Return Me.Get(Of Double)(CType(_container, VIELZWMULTIIDBERTable).VALUE2Column)
        End Get
        Set(value As Double)
          Me.Set(Of Double)(CType(_container, VIELZWMULTIIDBERTable).VALUE2Column, value)
        End Set
      End Property


      Public Property VALUE3() As String
        Get
          Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERTable).VALUE3Column, value)
        End Set
      End Property


    End Class

  End Class


  Partial Public Class VIELZWMULTIIDBERRowView
    Inherits ModelRowView

    ''' <summary>
    ''' Row view properties cast _container to VIELZWMULTIIDBERView and use its prefixed column
    ''' objects, so they work only inside that view. This one is labelled VIELZWMULTIIDBER_DESC
    ''' rather than with its column name.
    ''' </summary>
    <DisplayName("VIELZWMULTIIDBER_DESC")>
    Public Property VIELZWMULTIIDBER_VALUE() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEColumn, value)
      End Set
    End Property


    <DisplayName("VALUEFIC")>
    Public Property VIELZWMULTIIDBER_VALUEFIC() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEFICColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEFICColumn, value)
      End Set
    End Property


    <DisplayName("VALUEQMODE")>
    Public Property VIELZWMULTIIDBER_VALUEQMODE() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEQMODEColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEQMODEColumn, value)
      End Set
    End Property


    <DisplayName("VALUEINFOCONDPARAM")>
    Public Property VIELZWMULTIIDBER_VALUEINFOCONDPARAM() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEINFOCONDPARAMColumn, value)
      End Set
    End Property


    ''' <summary>
    ''' VALUEDB is labelled with the bare table name instead of VALUEDB; the other labels use the
    ''' column name.
    ''' </summary>
    <DisplayName("VIELZWMULTIIDBER")>
    Public Property VIELZWMULTIIDBER_VALUEDB() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEDBColumn)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUEDBColumn, value)
      End Set
    End Property


    <DisplayName("VALUE1")>
    Public Property VIELZWMULTIIDBER_VALUE1() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUE1Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUE1Column, value)
      End Set
    End Property


    ''' <summary>
    ''' VALUE2 reads and writes Double, matching its Double view column.
    ''' </summary>
    <DisplayName("VALUE2")>
    Public Property VIELZWMULTIIDBER_VALUE2() As Double
      Get
        Return Me.Get(Of Double)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUE2Column)
      End Get
      Set(value As Double)
        Me.Set(Of Double)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUE2Column, value)
      End Set
    End Property


    <DisplayName("VALUE3")>
    Public Property VIELZWMULTIIDBER_VALUE3() As String
      Get
        Return Me.Get(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUE3Column)
      End Get
      Set(value As String)
        Me.Set(Of String)(CType(_container, VIELZWMULTIIDBERView).VIELZWMULTIIDBER_VALUE3Column, value)
      End Set
    End Property

  End Class

End Class

#End Region

End Namespace
