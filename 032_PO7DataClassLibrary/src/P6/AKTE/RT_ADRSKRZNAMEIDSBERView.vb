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
  ''' <CONTAINSVIEWS>RT_ADRSKRZNAMEIDSBERView</CONTAINSVIEWS>
  ''' <CONTAINEDINVIEWS>BASEAKTEView;AKTEView</CONTAINEDINVIEWS>
  Public Class RT_ADRSKRZNAMEIDSBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView

#Region "constructors"

    ''' <summary>
    ''' Defines concrete RT_ADRSKRZNAMEIDSBER view, table, row and row-view classes that extend the
    ''' same-named classes in PO7DataClassLibrary.BaseTypes.P6.AKTE without adding data or logic.
    ''' RT_ADRSKRZNAMEIDSBERTable.CreateView turns a parent row, or none, into a suitably
    ''' constructed view. The table's NewRow builds rows, and the view's NewRow wraps each row in a
    ''' row view. The two RowType properties therefore name the row-view and row classes. All
    ''' constructors merely upcast their arguments and forward them to the base constructors.
    ''' </summary>
    Public Sub New(ByVal mt As RT_ADRSKRZNAMEIDSBERTable)
      ' Widening upcast of the table; it cannot fail and only steers overload resolution to the
      ' base constructor.
      MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable))
    End Sub

    ''' <summary>
    ''' Places the view beneath an AKTE row view; relation reaches the base constructor unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTERowView), relation)
    End Sub

    ''' <summary>
    ''' Same as above, but for a plain AKTE table row rather than a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable.AKTERow), relation)
    End Sub

    ''' <summary>
    ''' A row view of this own kind is an allowed parent, so these views can nest under their own
    ''' rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow), relation)
    End Sub
#End Region

    ''' <summary>
    ''' Always True here, whatever the base class would report.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' Narrowing CType: an innerRow of a different row type raises InvalidCastException, while
    ''' Nothing stays Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New RT_ADRSKRZNAMEIDSBERRowView(Me, CType(innerRow, RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow))
    End Function

    ''' <summary>
    ''' Mirrors the row-view class that NewRow above constructs.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RT_ADRSKRZNAMEIDSBERRowView)
      End Get
    End Property

    Public Class RT_ADRSKRZNAMEIDSBERTable
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable

#Region "constructors"
      ''' <USING>
      ''' Dim _RT_ADRSKRZNAMEIDSBERTable As New RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable
      ''' </USING>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Attaches the table to a parent AKTE table through the base constructor.
      ''' </summary>
      Public Sub New(ByVal parentTable As AKTEView.AKTETable)
        MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEView.AKTETable))
      End Sub
#End Region

      ''' <summary>
      ''' InitClone receives a fresh, empty instance of this derived table built with the protected
      ''' constructor, and its result is the clone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New RT_ADRSKRZNAMEIDSBERTable)
      End Function

      ''' <summary>
      ''' Only the first matching branch runs. For instance, an RT_ADRSKRZNAMEIDSBERRowView parent
      ''' skips both AKTE tests and gives a view nested under it via parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          Return New RT_ADRSKRZNAMEIDSBERView(Me)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
          Return New RT_ADRSKRZNAMEIDSBERView(CType(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
          Return New RT_ADRSKRZNAMEIDSBERView(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf (parentRow) Is RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView Then
          Return New RT_ADRSKRZNAMEIDSBERView(CType(parentRow, RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow Then
          Return New RT_ADRSKRZNAMEIDSBERView(CType(parentRow, RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow), parentRelation)
        Else
          ' Any other parent row type falls back to the base implementation.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row is bound to this table, and InitRow's return value is handed back.
        Return InitRow(New RT_ADRSKRZNAMEIDSBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(RT_ADRSKRZNAMEIDSBERRow)
        End Get
      End Property

      Public Class RT_ADRSKRZNAMEIDSBERRow
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow

#Region "constructor"
        ''' <summary>
        ''' Binds the row to its owning table through the base constructor.
        ''' </summary>
        Public Sub New(ByVal table As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable)
          MyBase.New(table)
        End Sub
#End Region

      End Class

    End Class

    Public Class RT_ADRSKRZNAMEIDSBERRowView
      Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERRowView

#Region "constructors"

      ''' <summary>
      ''' Links one row to the view that contains it; the container is upcast only to select the
      ''' base constructor.
      ''' </summary>
      Public Sub New(ByVal container As RT_ADRSKRZNAMEIDSBERView, ByVal innerRow As RT_ADRSKRZNAMEIDSBERView.RT_ADRSKRZNAMEIDSBERTable.RT_ADRSKRZNAMEIDSBERRow)
        MyBase.New(CType(container, PO7DataClassLibrary.BaseTypes.P6.AKTE.RT_ADRSKRZNAMEIDSBERView), innerRow)
      End Sub

#End Region

    End Class


  End Class

End Namespace
