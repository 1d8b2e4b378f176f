' Defines a query view over FILT_VALUEST00 records. Each record carries a string PKEY and a string
' BEZEICHNUNG, tagged as key and description. The nested table class owns the real columns plus
' hidden GUID and index columns, and it builds typed rows. The view wraps those table columns in
' its own FILT_VALUEST00_-prefixed columns and turns each table row into a row view. A view is
' built either from the table alone or from a parent row plus a relation, and the table's
' CreateView picks the matching constructor from the parent row's runtime type.
Option Explicit On
Option Infer On
Option Strict On

Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen.Data
Imports ObroFen.Enumerations

Namespace BaseTypes.PS.QERY
Partial Public Class FILT_VALUEST00View
  Inherits Global.ObroFen.Data.Specialized.ModelView


  ''' <summary>
  ''' View-side column for BEZEICHNUNG. It is assigned only in CreateColumns, so until that runs
  ''' both this field and its public property hold Nothing.
  ''' </summary>
  Protected _FILT_VALUEST00_BEZEICHNUNGColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)

  Protected _FILT_VALUEST00_PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)

  ''' <summary>
  ''' Builds an unfiltered view over the whole table. Every constructor passes the same view name,
  ''' "FILT_FILT_VALUEST00", to the base.
  ''' </summary>
  Public Sub New(mt As FILT_VALUEST00Table)
    MyBase.New("FILT_FILT_VALUEST00", mt)
  End Sub

  ''' <summary>
  ''' The four parent-bound overloads differ only in the static type of the parent row. Each
  ''' forwards the row and relation unchanged, and CreateView chooses among them.
  ''' </summary>
  Public Sub New(parentRow As FILTView.FILTRowView, relation As Global.ObroFen.Data.ModelRelation)
    MyBase.New("FILT_FILT_VALUEST00", parentRow, relation)
  End Sub

  Public Sub New(parentRow As FILTView.FILTTable.FILTRow, relation As Global.ObroFen.Data.ModelRelation)
    MyBase.New("FILT_FILT_VALUEST00", parentRow, relation)
  End Sub

  Public Sub New(parentRow As FILT_VALUEST00View.FILT_VALUEST00RowView, relation As Global.ObroFen.Data.ModelRelation)
    MyBase.New("FILT_FILT_VALUEST00", parentRow, relation)
  End Sub

  Public Sub New(parentRow As FILT_VALUEST00View.FILT_VALUEST00Table.FILT_VALUEST00Row, relation As Global.ObroFen.Data.ModelRelation)
    MyBase.New("FILT_FILT_VALUEST00", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Looks up the table registered under "FILT_VALUEST00" and wraps each of its columns in a view
  ''' column. The Add order makes BEZEICHNUNG the first view column, while the table adds PKEY
  ''' first.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim t As FILT_VALUEST00Table = CType(_tables.Value("FILT_VALUEST00"), FILT_VALUEST00Table)

    _FILT_VALUEST00_BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_VALUEST00_BEZEICHNUNG", t.BEZEICHNUNGColumn)
    Columns.Add(_FILT_VALUEST00_BEZEICHNUNGColumn)

    _FILT_VALUEST00_PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String, String)("FILT_VALUEST00_PKEY", t.PKEYColumn)
    Columns.Add(_FILT_VALUEST00_PKEYColumn)
  End Sub

  Public ReadOnly Property FILT_VALUEST00_BEZEICHNUNGColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FILT_VALUEST00_BEZEICHNUNGColumn
    End Get
  End Property

  Public ReadOnly Property FILT_VALUEST00_PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
    Get
      Return _FILT_VALUEST00_PKEYColumn
    End Get
  End Property

  ''' <summary>
  ''' Casts the incoming base row to FILT_VALUEST00Row, so a row of any other type makes CType throw
  ''' InvalidCastException.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
    Return New FILT_VALUEST00RowView(Me, CType(innerRow, FILT_VALUEST00Table.FILT_VALUEST00Row))
  End Function

  Public Overrides ReadOnly Property RowType As Global.System.Type
    Get
      Return GetType(FILT_VALUEST00RowView)
    End Get
  End Property

  Public Class FILT_VALUEST00Table
    Inherits Global.ObroFen.Data.Specialized.ModelTable


    Public ReadOnly PKEYColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

    Public ReadOnly BEZEICHNUNGColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String)

    ''' <summary>
    ''' Parameterless constructor with no parent table, used only by Clone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("FILT_VALUEST00")

      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
      BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")

      ' AddColumns needs both column fields already assigned because it adds and tags them, and it
      ' runs before InitClass.
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(parentTable As FILTView.FILTTable)
      MyBase.New("FILT_VALUEST00", parentTable)

      PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
      BEZEICHNUNGColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")

      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds an empty table through the protected constructor and hands it to InitClone to fill.
    ''' </summary>
    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New FILT_VALUEST00Table())
    End Function

    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      ' ColFunction tags mark PKEY as KEY and BEZEICHNUNG as DESC for code that reads the extended
      ' properties.
      PKEYColumn.ExtendedProperties("ColFunction") = "KEY"

      Columns.Add(BEZEICHNUNGColumn)
      BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"

      ' ¤RowIdentifier is flagged as primary key both on the column object and in its
      ' ExtendedProperties. The by-name Column lookup just below only finds it because Add has
      ' already run.
      Columns.Add(New Global.ObroFen.Data.GuidColumn("¤RowIdentifier") With {.IsPKey = True})
      With CType(Column("FILT_VALUEST00", "¤RowIdentifier"), Global.ObroFen.Data.ModelColumn)
        .ExtendedProperties("IsPKey") = True
        .ExtendedProperties("IsGuidColumn") = True
      End With
      ' Both ¤ParentRowIdentifier and ¤RowIdentifier carry the IsGuidColumn flag, while ¤RowIndex
      ' is a plain Integer column with no flags.
      Columns.Add(New Global.ObroFen.Data.GuidColumn("¤ParentRowIdentifier"))
      CType(Column("FILT_VALUEST00", "¤ParentRowIdentifier"), Global.ObroFen.Data.ModelColumn).ExtendedProperties("IsGuidColumn") = True
      Columns.Add(New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("¤RowIndex"))
    End Sub

    ''' <summary>
    ''' Returns an unfiltered view when parentRow is Nothing. Otherwise the first TypeOf test that
    ''' matches, in the order written, chooses the constructor; for example, a FILTRowView parent
    ''' yields a view bound to that row and relation. Any other row type falls through to the base
    ''' implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As Global.ObroFen.Data.ModelRelation, parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
      Dim result As Global.ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        result = New FILT_VALUEST00View(Me)
      ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
        result = New FILT_VALUEST00View(CType(parentRow, FILTView.FILTRowView), parentRelation)
      ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
        result = New FILT_VALUEST00View(CType(parentRow, FILTView.FILTTable.FILTRow), parentRelation)
      ElseIf TypeOf parentRow Is FILT_VALUEST00View.FILT_VALUEST00RowView Then
        result = New FILT_VALUEST00View(CType(parentRow, FILT_VALUEST00View.FILT_VALUEST00RowView), parentRelation)
      ElseIf TypeOf parentRow Is FILT_VALUEST00View.FILT_VALUEST00Table.FILT_VALUEST00Row Then
        result = New FILT_VALUEST00View(CType(parentRow, FILT_VALUEST00View.FILT_VALUEST00Table.FILT_VALUEST00Row), parentRelation)
      Else
        result = MyBase.CreateView(parentRelation, parentRow)
      End If

      Return result
    End Function

    ''' <summary>
    ''' Copies the row's RowIdentifier into PrimaryKeyColumn, so a fresh row carries a key value
    ''' before any caller sees it.
    ''' </summary>
    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier

      Return result
    End Function

    ''' <summary>
    ''' Every row made here passes through InitRow, so the key assignment is never skipped on this
    ''' path.
    ''' </summary>
    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New FILT_VALUEST00Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Global.System.Type
      Get
        Return GetType(FILT_VALUEST00Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return Global.PatConstants.enumTableKind.PS_QERY_TABLES
      End Get
    End Property

    ''' <summary>
    ''' Each property casts _container to FILT_VALUEST00Table to reach its column. A row whose
    ''' container is some other table type therefore throws on access.
    ''' </summary>
    Public Class FILT_VALUEST00Row
      Inherits Global.ObroFen.Data.ModelRow
      Public Sub New(table As FILT_VALUEST00Table)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.[Get](CType(_container, FILT_VALUEST00Table).PKEYColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, FILT_VALUEST00Table).PKEYColumn, value)
        End Set
      End Property

      Public Property BEZEICHNUNG As String
        Get
          Return Me.[Get](CType(_container, FILT_VALUEST00Table).BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.[Set](CType(_container, FILT_VALUEST00Table).BEZEICHNUNGColumn, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class FILT_VALUEST00RowView
    Inherits Global.ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName shows the bare column name without the view prefix. The accessor DirectCasts
    ''' _container to FILT_VALUEST00View and converts the view column to ModelColumn(Of String) for
    ''' [Get] and [Set], so a row view held by another view type throws.
    ''' </summary>
    <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
    Public Property FILT_VALUEST00_BEZEICHNUNG As String
      Get
        Return [Get](CType(DirectCast(_container, FILT_VALUEST00View).FILT_VALUEST00_BEZEICHNUNGColumn, Global.ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(DirectCast(_container, FILT_VALUEST00View).FILT_VALUEST00_BEZEICHNUNGColumn, Global.ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property

    <Global.System.ComponentModel.DisplayName("PKEY")>
    Public Property FILT_VALUEST00_PKEY As String
      Get
        Return [Get](CType(DirectCast(_container, FILT_VALUEST00View).FILT_VALUEST00_PKEYColumn, Global.ObroFen.Data.Generic.ModelColumn(Of String)))
      End Get
      Set(value As String)
        [Set](CType(DirectCast(_container, FILT_VALUEST00View).FILT_VALUEST00_PKEYColumn, Global.ObroFen.Data.Generic.ModelColumn(Of String)), value)
      End Set
    End Property
  End Class

End Class
End Namespace
