' Ties the FLLIDBER view, table, row and row-view classes to their generated base types so that
' factories return the subclasses declared here. The constructors cast each argument up to its
' base type and forward it. When the framework asks the table for a view, CreateView inspects the
' parent row's runtime type to pick a constructor. Rows reaching the view are wrapped by NewRow
' into FLLIDBERRowView, matching what RowType reports.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.TAXA

  Public Class FLLIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView

    ''' <summary>
    ''' This builds a view over the whole table with no relation. CreateView calls it when no parent
    ''' row is given.
    ''' </summary>
    Public Sub New(ByVal mt As FLLIDBERTable)
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView.FLLIDBERTable))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable.TAXARow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' Allows a FLLIDBER row view as parent, so one FLLIDBER view can be nested below a row of
    ''' another.
    ''' </summary>
    Public Sub New(ByVal parentRow As FLLIDBERView.FLLIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView.FLLIDBERRowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As FLLIDBERView.FLLIDBERTable.FLLIDBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView.FLLIDBERTable.FLLIDBERRow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' Returns True for every instance, whatever parent the view was built from.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Generated Style Code, do not change"


    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Each inner row must be a FLLIDBERRow; CType throws InvalidCastException for any other row
      ' class.
      Return New FLLIDBERRowView(Me, CType(innerRow, FLLIDBERTable.FLLIDBERRow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FLLIDBERRowView)
      End Get
    End Property

    Public Class FLLIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView.FLLIDBERTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(parentTable As PO7DataClassLibrary.P6.TAXA.TAXAView.TAXATable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable))
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' InitClone is given a fresh FLLIDBERTable from the parameterless constructor, so the
        ' result keeps this derived type.
        Return InitClone(New FLLIDBERTable())
      End Function

      ''' <summary>
      ''' Order matters because the first matching TypeOf returns. For example, a FLLIDBERRow parent
      ''' reaches the last overload and is linked by parentRelation. A parentRow of Nothing returns
      ''' a table-wide view, and other types are handled by the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New FLLIDBERView(Me)
        End If
        If TypeOf parentRow Is TAXAView.TAXARowView Then
          Return New FLLIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        End If
        If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
          Return New FLLIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        End If
        If TypeOf parentRow Is FLLIDBERView.FLLIDBERRowView Then
          Return New FLLIDBERView(CType(parentRow, FLLIDBERView.FLLIDBERRowView), parentRelation)
        End If
        If TypeOf parentRow Is FLLIDBERView.FLLIDBERTable.FLLIDBERRow Then
          Return New FLLIDBERView(CType(parentRow, FLLIDBERView.FLLIDBERTable.FLLIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Creates the derived row before InitRow sees it; RowType must report FLLIDBERRow to
        ' match.
        Return InitRow(New FLLIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(FLLIDBERRow)
        End Get
      End Property

      Public Class FLLIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView.FLLIDBERTable.FLLIDBERRow

        Public Sub New(table As FLLIDBERTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class

    Public Class FLLIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.FLLIDBERView.FLLIDBERRowView

      Public Sub New(container As FLLIDBERView, innerRow As FLLIDBERView.FLLIDBERTable.FLLIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
