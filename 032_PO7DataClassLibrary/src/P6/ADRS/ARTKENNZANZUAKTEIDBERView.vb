' Specializes the generated base view for this record type and nests the matching table, row and
' row-view classes. The table hands out views through CreateView, which picks a view constructor
' from the runtime type of the parent row. The view wraps each inner table row in a row view
' through NewRow. The two RowType properties report the concrete classes: the view gives the row
' view and the table gives the row.
Imports Data = ObroFen.Data

Namespace P6.ADRS
  Public Class ARTKENNZANZUAKTEIDBERView
    Inherits BaseTypes.P6.ADRS.ARTKENNZANZUAKTEIDBERView

    ' Constructors
    Public Sub New(ByVal mt As ARTKENNZANZUAKTEIDBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' A view may sit under a parent that is either a row view or a raw row, from ADRSView or from
    ''' this same type, together with the relation that links them.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ARTKENNZANZUAKTEIDBERRowView, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow, ByVal relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException if innerRow is not this file's nested row type, so
    ''' only rows made by ARTKENNZANZUAKTEIDBERTable can be wrapped here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase

      Return New ARTKENNZANZUAKTEIDBERRowView(Me, DirectCast(innerRow, ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow))

    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(ARTKENNZANZUAKTEIDBERRowView)
      End Get
    End Property

    Public Class ARTKENNZANZUAKTEIDBERTable
      Inherits BaseTypes.P6.ADRS.ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable

      ' Constructors
      Protected Sub New()
        MyBase.New()
      End Sub
      Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
        MyBase.New(parentTable)
      End Sub

      Public Overrides Function Clone() As Data.ModelTable
        ' The new instance comes from the protected parameterless constructor, so it has no parent
        ' table; it is handed to InitClone, whose result is returned.
        Return InitClone(New ARTKENNZANZUAKTEIDBERTable)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

        ' A Nothing parent yields a view over the whole table, and parentRelation is not passed
        ' on. Otherwise the first matching type check wins: a parent of type
        ' ADRSView.ADRSTable.ADRSRow, for example, fails the row-view test and takes the next
        ' branch.
        If parentRow Is Nothing Then

          Return New ARTKENNZANZUAKTEIDBERView(Me)
        ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
          Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
          Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
        ElseIf TypeOf parentRow Is ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERRowView Then
          Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow Then
          Return New ARTKENNZANZUAKTEIDBERView(DirectCast(parentRow, ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow), parentRelation)
        Else
          ' Parent types not listed above are left to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If

      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New ARTKENNZANZUAKTEIDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type

        Get
          Return GetType(ARTKENNZANZUAKTEIDBERRow)
        End Get

      End Property

      Public Class ARTKENNZANZUAKTEIDBERRow
        Inherits BaseTypes.P6.ADRS.ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow

        Public Sub New(ByVal table As ARTKENNZANZUAKTEIDBERTable)
          MyBase.New(table)
        End Sub

      End Class

    End Class

    Public Class ARTKENNZANZUAKTEIDBERRowView
      Inherits BaseTypes.P6.ADRS.ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERRowView

      ' Constructors

      Public Sub New(ByVal container As ARTKENNZANZUAKTEIDBERView, ByVal innerRow As ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow)
        MyBase.New(container, innerRow)
      End Sub


    End Class
  End Class
End Namespace
