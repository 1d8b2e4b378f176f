' Connects the SONSTDTIDBER view, table, row and row-view classes to their generated base types so
' that the framework receives the subclasses from this namespace when these overrides run. The
' constructors cast their arguments to the base types and delegate. The table's CreateView selects
' among the view constructors by the parent row's runtime type. The view's NewRow wraps each table
' row into a SONSTDTIDBERRowView, the same class its RowType returns.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.TAXA

  Public Class SONSTDTIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView

    ''' <summary>
    ''' Builds a view covering the whole table; CreateView returns this kind when it receives no
    ''' parent row.
    ''' </summary>
    Public Sub New(ByVal mt As SONSTDTIDBERTable)
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView.SONSTDTIDBERTable))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable.TAXARow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' Taking a SONSTDTIDBERRowView as parent lets a SONSTDTIDBER view be placed under one of its
    ''' own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As SONSTDTIDBERView.SONSTDTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView.SONSTDTIDBERRowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' The value is True for every instance, whatever parent or relation was given.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Generated Style Code, do not change"


    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Wraps the inner row only after casting it to SONSTDTIDBERRow. A row of another class makes
      ' CType throw InvalidCastException.
      Return New SONSTDTIDBERRowView(Me, CType(innerRow, SONSTDTIDBERTable.SONSTDTIDBERRow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(SONSTDTIDBERRowView)
      End Get
    End Property

    Public Class SONSTDTIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView.SONSTDTIDBERTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(parentTable As PO7DataClassLibrary.P6.TAXA.TAXAView.TAXATable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable))
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Clone hands InitClone an empty SONSTDTIDBERTable made by the protected constructor, so
        ' the copy is this subclass.
        Return InitClone(New SONSTDTIDBERTable())
      End Function

      ''' <summary>
      ''' Each TypeOf test returns at once, so the first match wins. For example, a SONSTDTIDBERRow
      ''' parent is linked through parentRelation and Nothing produces a table-wide view. Anything
      ''' else is delegated to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New SONSTDTIDBERView(Me)
        End If
        If TypeOf parentRow Is TAXAView.TAXARowView Then
          Return New SONSTDTIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        End If
        If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
          Return New SONSTDTIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        End If
        If TypeOf parentRow Is SONSTDTIDBERView.SONSTDTIDBERRowView Then
          Return New SONSTDTIDBERView(CType(parentRow, SONSTDTIDBERView.SONSTDTIDBERRowView), parentRelation)
        End If
        If TypeOf parentRow Is SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow Then
          Return New SONSTDTIDBERView(CType(parentRow, SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' The new SONSTDTIDBERRow goes through InitRow; RowType below has to stay on the same
        ' class.
        Return InitRow(New SONSTDTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(SONSTDTIDBERRow)
        End Get
      End Property

      Public Class SONSTDTIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow

        Public Sub New(table As SONSTDTIDBERTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class

    Public Class SONSTDTIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.SONSTDTIDBERView.SONSTDTIDBERRowView

      Public Sub New(container As SONSTDTIDBERView, innerRow As SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
