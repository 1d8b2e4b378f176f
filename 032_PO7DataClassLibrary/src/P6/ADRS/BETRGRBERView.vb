' Derives the concrete view for this record type from its generated base and nests its table, row
' and row-view classes inside it. CreateView on the table tests the parent row's runtime type to
' decide which view constructor to call. NewRow on the view turns each table row into a
' BETRGRBERRowView.
Imports Data = ObroFen.Data

Namespace P6.ADRS
Public Class BETRGRBERView
	Inherits BaseTypes.P6.ADRS.BETRGRBERView


	
  ' Constructors
  Public Sub New(ByVal mt As BETRGRBERTable)
    MyBase.New(mt)
  End Sub

  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BETRGRBERRowView, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BETRGRBERView.BETRGRBERTable.BETRGRBERRow, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  ''' <summary>
  ''' Constant True, independent of the table or any parent row.
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

  Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

    ' The cast is a DirectCast, so an inner row of any other type raises InvalidCastException
    ' instead of producing a row view.
    Return New BETRGRBERRowView(Me, DirectCast(innerRow, BETRGRBERTable.BETRGRBERRow))

  End Function

	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(BETRGRBERRowView)
		End Get
	End Property

	Public Class BETRGRBERTable
    Inherits BaseTypes.P6.ADRS.BETRGRBERView.BETRGRBERTable

    ' Constructors
    Protected Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As Data.ModelTable
      ' Builds an empty table through the protected constructor and returns whatever InitClone
      ' makes of it.
      Return InitClone(New BETRGRBERTable)
    End Function

    Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

      ' With no parent row the view covers this whole table. A parent of type BETRGRBERRowView, by
      ' contrast, reaches the fourth test and is cast to that type before the view is built with
      ' parentRelation.
      If parentRow Is Nothing Then

        Return New BETRGRBERView(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New BETRGRBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New BETRGRBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is BETRGRBERView.BETRGRBERRowView Then
        Return New BETRGRBERView(DirectCast(parentRow, BETRGRBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BETRGRBERView.BETRGRBERTable.BETRGRBERRow Then
        Return New BETRGRBERView(DirectCast(parentRow, BETRGRBERTable.BETRGRBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If

    End Function

    Public Overrides Function NewRow() As Data.ModelRowBase
      ' Each new row is owned by this table and goes through InitRow before it is returned.
      Return InitRow(New BETRGRBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type

      Get
        Return GetType(BETRGRBERRow)
      End Get

    End Property

    Public Class BETRGRBERRow
      Inherits BaseTypes.P6.ADRS.BETRGRBERView.BETRGRBERTable.BETRGRBERRow

      Public Sub New(ByVal table As BETRGRBERTable)
        MyBase.New(table)
      End Sub

    End Class

  End Class

  Public Class BETRGRBERRowView
    Inherits BaseTypes.P6.ADRS.BETRGRBERView.BETRGRBERRowView

    ' Constructors

    Public Sub New(ByVal container As BETRGRBERView, ByVal innerRow As BETRGRBERView.BETRGRBERTable.BETRGRBERRow)
      MyBase.New(container, innerRow)
    End Sub


  End Class


End Class
End Namespace
