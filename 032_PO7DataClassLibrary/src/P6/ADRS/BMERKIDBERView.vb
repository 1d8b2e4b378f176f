' Gives the data layer concrete classes for this record type on top of its generated base: a view,
' a nested table with its row class, and a row view. Control runs from the table's CreateView,
' which picks a view constructor by the parent row's runtime type, to the view's NewRow, which
' wraps each underlying row.
Imports Data = ObroFen.Data

Namespace P6.ADRS
Public Class BMERKIDBERView
	Inherits BaseTypes.P6.ADRS.BMERKIDBERView


	
  ' Constructors
  Public Sub New(ByVal mt As BMERKIDBERTable)
    MyBase.New(mt)
  End Sub

  ''' <summary>
  ''' Both ADRSView row forms and both forms of this type's own row are accepted as parents, each
  ''' paired with the relation that links it.
  ''' </summary>
  Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BMERKIDBERRowView, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub
  Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow, ByVal relation As Data.ModelRelation)
    MyBase.New(parentRow, relation)
  End Sub

  Public Overrides ReadOnly Property IsGUICompatible() As Boolean
    Get
      Return True
    End Get
  End Property

  ''' <summary>
  ''' innerRow must be a BMERKIDBERRow; anything else makes DirectCast throw InvalidCastException
  ''' rather than return a row view.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

    Return New BMERKIDBERRowView(Me, DirectCast(innerRow, BMERKIDBERTable.BMERKIDBERRow))

  End Function

	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(BMERKIDBERRowView)
		End Get
	End Property

	Public Class BMERKIDBERTable
    Inherits BaseTypes.P6.ADRS.BMERKIDBERView.BMERKIDBERTable

    ' Constructors
    Protected Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
      MyBase.New(parentTable)
    End Sub

    Public Overrides Function Clone() As Data.ModelTable
      ' The protected parameterless constructor supplies a parentless instance, which InitClone
      ' receives and whose result is returned.
      Return InitClone(New BMERKIDBERTable)
    End Function

    Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

      ' Nothing means a view over the whole table. Every other branch casts the parent to the
      ' tested type and forwards parentRelation unchanged.
      If parentRow Is Nothing Then

        Return New BMERKIDBERView(Me)
      ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
        Return New BMERKIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
      ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
        Return New BMERKIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
      ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView Then
        Return New BMERKIDBERView(DirectCast(parentRow, BMERKIDBERRowView), parentRelation)
      ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
        Return New BMERKIDBERView(DirectCast(parentRow, BMERKIDBERTable.BMERKIDBERRow), parentRelation)
      Else
        ' Unrecognised parent types fall through to the base class.
        Return MyBase.CreateView(parentRelation, parentRow)
      End If

    End Function

    Public Overrides Function NewRow() As Data.ModelRowBase
      Return InitRow(New BMERKIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As Type

      Get
        Return GetType(BMERKIDBERRow)
      End Get

    End Property

    Public Class BMERKIDBERRow
      Inherits BaseTypes.P6.ADRS.BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow

      Public Sub New(ByVal table As BMERKIDBERTable)
        MyBase.New(table)
      End Sub

    End Class

  End Class

  Public Class BMERKIDBERRowView
    Inherits BaseTypes.P6.ADRS.BMERKIDBERView.BMERKIDBERRowView

    ' Constructors

    Public Sub New(ByVal container As BMERKIDBERView, ByVal innerRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
      MyBase.New(container, innerRow)
    End Sub


  End Class


End Class
End Namespace
