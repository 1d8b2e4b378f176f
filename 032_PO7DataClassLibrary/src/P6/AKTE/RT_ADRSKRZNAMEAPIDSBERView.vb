Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Computed
Imports PatConstants.PatConsts
Imports PatConstants

Namespace P6.AKTE
  ''' <USING>
  ''' Imports PO7DataClassLibrary.P6.AKTE
  ''' </USING>
  ''' <CONTAINSVIEWS>RT_ADRSKRZNAMEAPIDSBERView</CONTAINSVIEWS>
  ''' <CONTAINEDINVIEWS>BASEAKTEView;AKTEView</CONTAINEDINVIEWS>
  Public Class RT_ADRSKRZNAMEAPIDSBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView

#Region "constructors"

    ''' <summary>
    ''' Provides concrete RT_ADRSKRZNAMEAPIDSBER view, table, row and row-view classes over their
    ''' counterparts in PO7DataClassLibrary.BaseTypes.P6.AKTE, with no added fields or rules. A view
    ''' is created by RT_ADRSKRZNAMEAPIDSBERTable.CreateView, which chooses one of the view
    ''' constructors by inspecting the parent row it is given. Rows come from the table's NewRow,
    ''' and the view's NewRow wraps each of them in a row view. The RowType overrides on view and
    ''' table report the row-view and row classes those two factories produce. Constructors do
    ''' nothing beyond casting arguments to base types and forwarding them.
    ''' </summary>
    Public Sub New(ByVal mt As RT_ADRSKRZNAMEAPIDSBERTable)
      ' A widening cast to the base table class, so it cannot fail; it only fixes which base
      ' constructor overload is called.
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable))
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTERowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow), relation)
    End Sub

    ''' <summary>
    ''' A row view of this same kind may serve as parent, which lets these views nest beneath their
    ''' own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView), relation)
    End Sub

    ''' <summary>
    ''' Same nesting as above, but starting from a plain table row instead of a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow), relation)
    End Sub
#End Region

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Wraps the table row in a row view owned by this view. If innerRow has another row type, the
    ''' narrowing CType throws InvalidCastException; Nothing passes through as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New RT_ADRSKRZNAMEAPIDSBERRowView(Me, CType(innerRow, RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow))
    End Function

    ''' <summary>
    ''' Must agree with NewRow above, which returns this row-view type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RT_ADRSKRZNAMEAPIDSBERRowView)
      End Get
    End Property

    Public Class RT_ADRSKRZNAMEAPIDSBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable

#Region "constructors"
      ''' <USING>
      ''' Dim _RT_ADRSKRZNAMEAPIDSBERTable As New RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable
      ''' </USING>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Creates the table under a parent AKTE table; the upcast only selects the base constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable))
      End Sub
#End Region

      ''' <summary>
      ''' The protected parameterless constructor supplies an empty instance of this derived table,
      ''' and InitClone's result is returned as the clone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New RT_ADRSKRZNAMEAPIDSBERTable)
      End Function

      ''' <summary>
      ''' Tests run in a fixed order and the first match wins. For example, an AKTERowView parent
      ''' hits the second branch and yields a view under that row through parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' No parent row means a view over this table alone, and parentRelation is not used.
        If parentRow Is Nothing Then
          Return New RT_ADRSKRZNAMEAPIDSBERView(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New RT_ADRSKRZNAMEAPIDSBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New RT_ADRSKRZNAMEAPIDSBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView Then
          Return New RT_ADRSKRZNAMEAPIDSBERView(CType(parentRow, RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow Then
          Return New RT_ADRSKRZNAMEAPIDSBERView(CType(parentRow, RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow), parentRelation)
        Else
          ' Parent rows of any type not tested above are handled by the base class.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is tied to this table on construction, then InitRow's return value becomes the
        ' result.
        Return InitRow(New RT_ADRSKRZNAMEAPIDSBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' Agrees with the row class that NewRow above creates.
          Return GetType(RT_ADRSKRZNAMEAPIDSBERRow)
        End Get
      End Property

      Public Class RT_ADRSKRZNAMEAPIDSBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow

#Region "constructor"
        Public Sub New(ByVal table As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class

    End Class

    Public Class RT_ADRSKRZNAMEAPIDSBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERRowView

#Region "constructors"

      Public Sub New(ByVal container As RT_ADRSKRZNAMEAPIDSBERView, ByVal innerRow As RT_ADRSKRZNAMEAPIDSBERView.RT_ADRSKRZNAMEAPIDSBERTable.RT_ADRSKRZNAMEAPIDSBERRow)
        MyBase.New(CType(container, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEAPIDSBERView), innerRow)
      End Sub

#End Region

    End Class


  End Class

End Namespace
