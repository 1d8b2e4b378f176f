' Builds a typed view over the BV_SENIOAZBER table, with nested table, row and row view classes
' that each extend the base type of the same name. The table's CreateView turns a parent row, or
' no parent row, into a view by choosing one of five constructors by runtime type. Inside the
' view, NewRow wraps each inner BV_SENIOAZBERRow in a BV_SENIOAZBERRowView, and RowType reports
' that wrapper type. During setup, the table creates eight child tables and passes itself to each
' one.
Imports ObroFen.Data
Imports PO7ETWLogging
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE

  Partial Public Class BV_SENIOAZBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_SENIOAZBERView


#Region "Constructors ..."
    ''' <summary>
    ''' Gives a view over the entire table; CreateView selects it when no parent row is supplied.
    ''' </summary>
    Public Sub New(ByVal mt As BV_SENIOAZBERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Each parent-row overload below corresponds to a CreateView branch; the unqualified names in
    ''' the last two resolve to the same nested types used there.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_SENIOAZBERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "GUI compatibility"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Throws InvalidCastException through DirectCast when the row came from a table other than
      ' BV_SENIOAZBERTable.
      Return New BV_SENIOAZBERRowView(Me, DirectCast(innerRow, BV_SENIOAZBERTable.BV_SENIOAZBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        ' The type returned here and the one built by NewRow must agree.
        Return GetType(BV_SENIOAZBERRowView)
      End Get
    End Property

#End Region


#Region "Table"
    Public Class BV_SENIOAZBERTable
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_SENIOAZBERView.BV_SENIOAZBERTable

#Region "Constructor"

      ''' <summary>
      ''' Kept protected for Clone and subclasses, since a table built this way has no parent
      ''' P5AKTETable.
      ''' </summary>
      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New(parentTable)
      End Sub

#End Region

      Public Overrides Function Clone() As ModelTable
        ' The copy is a fresh parentless table that receives only the Expressions and
        ' ExtendedProperties collections of this table.
        Dim table As ModelTable = New BV_SENIOAZBERTable()
        Expressions.CopyTo(table.Expressions)
        ExtendedProperties.CopyTo(table.ExtendedProperties)
        Return table
      End Function

#Region "Create ChildTables"
      Protected Overrides Sub CreateChildTables()
        Dim v As SENIOAZBERTable
        Dim pt As SENIODTBERTable
        Dim dt As SENIOLDBERTable
        Dim t As SENIOTEILBERTable
        Dim d As SENIOAUSWOBERTable
        Dim ad As SENIOANMDTBERTable
        Dim a As SENIOANMAZBERTable
        Dim pd As SENIOPRIDTBERTable

        ' Creates all eight child tables, each with this table passed in; any attaching to the
        ' parent happens inside those constructors, because the locals are not used again.
        v = New SENIOAZBERTable(Me)
        pt = New SENIODTBERTable(Me)
        dt = New SENIOLDBERTable(Me)
        t = New SENIOTEILBERTable(Me)
        d = New SENIOAUSWOBERTable(Me)
        ad = New SENIOANMDTBERTable(Me)
        a = New SENIOANMAZBERTable(Me)
        pd = New SENIOPRIDTBERTable(Me)

      End Sub

#End Region

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        ' Tests run top to bottom: Nothing, P5AKTERowView, P5AKTERow, then this view's row view
        ' and row. For example, a BV_SENIOAZBERRowView parent reaches the fourth branch and is
        ' paired with parentRelation. Other types fall through to MyBase.CreateView.
        If parentRow Is Nothing Then
          Return New BV_SENIOAZBERView(Me)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
          Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is BV_SENIOAZBERView.BV_SENIOAZBERRowView Then
          Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERView.BV_SENIOAZBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow Then
          Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Wraps the new row in InitRow so the base table can prepare it before the caller receives
        ' it.
        Return InitRow(New BV_SENIOAZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          ' Names the row class that NewRow builds.
          Return GetType(BV_SENIOAZBERRow)
        End Get
      End Property

#Region "Rows"
      Public Class BV_SENIOAZBERRow
        Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow
        Public Sub New(ByVal table As BV_SENIOAZBERView.BV_SENIOAZBERTable)
          MyBase.New(table)
        End Sub

      End Class

#End Region

    End Class
#End Region

#Region "RowView"
    Public Class BV_SENIOAZBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_SENIOAZBERView.BV_SENIOAZBERRowView

      Public Sub New(ByVal container As BV_SENIOAZBERView, ByVal innerRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
