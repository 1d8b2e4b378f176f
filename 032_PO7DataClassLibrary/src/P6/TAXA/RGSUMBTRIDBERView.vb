' Fits the RGSUMBTRIDBER view, table, row and row-view types onto their generated bases so that
' objects built through these overrides are the classes declared here. Every constructor narrows
' nothing itself: it casts its arguments to the base types and passes them on. The table's
' CreateView chooses a view constructor from the parent row's runtime type. The view's NewRow
' wraps table rows in RGSUMBTRIDBERRowView, and the two RowType properties return exactly the
' classes those factories build.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.TAXA

  Public Class RGSUMBTRIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView

    ''' <summary>
    ''' CreateView falls back to this constructor when parentRow is Nothing, so the view is not
    ''' restricted by any relation.
    ''' </summary>
    Public Sub New(ByVal mt As RGSUMBTRIDBERTable)
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView.RGSUMBTRIDBERTable))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXARowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXARowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As TAXAView.TAXATable.TAXARow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable.TAXARow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' A row view of this same type may serve as parent, letting RGSUMBTRIDBER views nest beneath
    ''' their own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As RGSUMBTRIDBERView.RGSUMBTRIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView.RGSUMBTRIDBERRowView), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    Public Sub New(ByVal parentRow As RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow, relation As ObroFen.Data.ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow), CType(relation, ObroFen.Data.ModelRelation))
    End Sub

    ''' <summary>
    ''' Answers True for every view of this type, independent of how it was constructed.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

#Region "Generated Style Code, do not change"


    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' The base view supplies innerRow; if it is not an RGSUMBTRIDBERRow, the CType cast throws
      ' InvalidCastException instead of creating a row view.
      Return New RGSUMBTRIDBERRowView(Me, CType(innerRow, RGSUMBTRIDBERTable.RGSUMBTRIDBERRow))
    End Function


    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(RGSUMBTRIDBERRowView)
      End Get
    End Property

    Public Class RGSUMBTRIDBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView.RGSUMBTRIDBERTable

      Protected Sub New()
        MyBase.New()
      End Sub

      Public Sub New(parentTable As PO7DataClassLibrary.P6.TAXA.TAXAView.TAXATable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable))
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' A new empty RGSUMBTRIDBERTable from the protected constructor goes to InitClone, so the
        ' clone has this subclass type.
        Return InitClone(New RGSUMBTRIDBERTable())
      End Function

      ''' <summary>
      ''' The first TypeOf test that succeeds decides the result. For example, a TAXARowView parent
      ''' gives a view scoped through parentRelation, and Nothing gives an unscoped view. A parent
      ''' of any unlisted type is passed on to the base CreateView.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New RGSUMBTRIDBERView(Me)
        End If
        If TypeOf parentRow Is TAXAView.TAXARowView Then
          Return New RGSUMBTRIDBERView(CType(parentRow, TAXAView.TAXARowView), parentRelation)
        End If
        If TypeOf parentRow Is TAXAView.TAXATable.TAXARow Then
          Return New RGSUMBTRIDBERView(CType(parentRow, TAXAView.TAXATable.TAXARow), parentRelation)
        End If
        If TypeOf parentRow Is RGSUMBTRIDBERView.RGSUMBTRIDBERRowView Then
          Return New RGSUMBTRIDBERView(CType(parentRow, RGSUMBTRIDBERView.RGSUMBTRIDBERRowView), parentRelation)
        End If
        If TypeOf parentRow Is RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow Then
          Return New RGSUMBTRIDBERView(CType(parentRow, RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow), parentRelation)
        End If
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Only this subclass of row goes into InitRow; keep it and RowType below naming the same
        ' class.
        Return InitRow(New RGSUMBTRIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(RGSUMBTRIDBERRow)
        End Get
      End Property

      Public Class RGSUMBTRIDBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow

        Public Sub New(table As RGSUMBTRIDBERTable)
          MyBase.New(table)
        End Sub
      End Class

    End Class

    Public Class RGSUMBTRIDBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.TAXA.RGSUMBTRIDBERView.RGSUMBTRIDBERRowView

      Public Sub New(container As RGSUMBTRIDBERView, innerRow As RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class
#End Region

  End Class

End Namespace
