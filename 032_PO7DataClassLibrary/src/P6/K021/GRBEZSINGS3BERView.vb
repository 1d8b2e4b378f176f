Option Explicit On
Option Infer On
Option Strict On

Imports PO7DataClassLibrary.BaseTypes.P6.K021
Imports PO7DataClassLibrary.LanguageTypes.P6.K021
Imports ObroFen.Data

Namespace P6.K021

  ''' <summary>
  ''' Concrete view over GRBEZSINGS3BER rows. All constructors only forward to the base view.
  ''' </summary>
  Public Class GRBEZSINGS3BERView

    Inherits PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS3BERView

    ''' <summary>
    ''' CTor des NON-named GRBEZSINGS3BERView.
    ''' </summary>
    Public Sub New(ByVal mt As GRBEZSINGS3BERTable)
      MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' CTor des unique GRBEZSINGS3BERView of parent K021RowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' CTor des unique GRBEZSINGS3BERView of parent K021Row.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' CTor des unique GRBEZSINGS3BERView of parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZSINGS3BERRowView, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' CTor des unique GRBEZSINGS3BERView of parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZSINGS3BERTable.GRBEZSINGS3BERRow, ByVal relation As ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Bei den Kindern unique werden, indirekt über Notification, über das aktuell in der
    ''' GUI dargestellte Child (current Row) mit weiteren Informationen versorgt.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Die Factory für die RowViews.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' DirectCast throws InvalidCastException unless innerRow is a GRBEZSINGS3BERRow, so only
      ' rows of this table may reach this factory.
      Return New GRBEZSINGS3BERRowView(Me, DirectCast(innerRow, GRBEZSINGS3BERTable.GRBEZSINGS3BERRow))
    End Function

    ''' <summary>
    ''' Must name the type NewRow builds, so keep both in step when renaming or subclassing.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(GRBEZSINGS3BERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Table for GRBEZSINGS3BER data.
    ''' </summary>
    Public Class GRBEZSINGS3BERTable

      Inherits PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS3BERView.GRBEZSINGS3BERTable

      ''' <summary>
      ''' Protected and parameterless so that Clone can build an instance without a parent table.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' CTor des MasterTable of MasterView.
      ''' </summary>
      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New(parentTable)
      End Sub

      ''' <summary>
      ''' InitClone receives a new parentless instance of this concrete class.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return InitClone(New GRBEZSINGS3BERView.GRBEZSINGS3BERTable)
      End Function

      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                           ByVal parentRow As ModelRowBase) As ModelView

        ' A missing parent gives the NON-named view bound to this table, and parentRelation is
        ' dropped.
        If parentRow Is Nothing Then
          Return New GRBEZSINGS3BERView(Me)
        End If

        ' The tests run in order and the first match wins. parentRelation is passed on unchanged.
        If TypeOf parentRow Is K021View.K021RowView Then
          Return New GRBEZSINGS3BERView(DirectCast(parentRow, K021View.K021RowView), parentRelation)
        End If

        If TypeOf parentRow Is K021View.K021Table.K021Row Then
          Return New GRBEZSINGS3BERView(DirectCast(parentRow, K021View.K021Table.K021Row), parentRelation)
        End If

        ' A row or row view of this same type is also accepted as parent, for views nested under
        ' one of these rows.
        If TypeOf parentRow Is GRBEZSINGS3BERView.GRBEZSINGS3BERRowView Then
          Return New GRBEZSINGS3BERView(DirectCast(parentRow, GRBEZSINGS3BERView.GRBEZSINGS3BERRowView), parentRelation)
        End If

        If TypeOf parentRow Is GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow Then
          Return New GRBEZSINGS3BERView(DirectCast(parentRow, GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow), parentRelation)
        End If

        ' Any other parent type is left to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)

      End Function

      ''' <summary>
      ''' Factory for Rows.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        ' RowType below must name the type created here.
        Return InitRow(New GRBEZSINGS3BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GRBEZSINGS3BERRow)
        End Get
      End Property

      Public Class GRBEZSINGS3BERRow

        Inherits PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow

        Public Sub New(ByVal table As GRBEZSINGS3BERView.GRBEZSINGS3BERTable)
          MyBase.New(table)
        End Sub

      End Class


    End Class

    ''' <summary>
    ''' View Class for GRBEZSINGS3BER data.
    ''' </summary>
    Public Class GRBEZSINGS3BERRowView

      Inherits PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS3BERView.GRBEZSINGS3BERRowView

      Public Sub New(ByVal container As GRBEZSINGS3BERView,
                     ByVal innerRow As GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow)
        MyBase.New(container, innerRow)
      End Sub

    End Class


  End Class


End Namespace
