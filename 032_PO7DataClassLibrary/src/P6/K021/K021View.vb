' Provides five parallel typed wrappers, GRBEZPLURS1BER through GRBEZPLURS5BER, over the matching
' classes in BaseTypes.P6.K021. Each wrapper has the same four parts: a view, a table nested in
' it, a row class nested in the table, and a row view. Control flows from the table's CreateView,
' which picks a view constructor by the runtime type of the parent row, to the view's NewRow,
' which wraps each inner table row in a row view. Each table's constructor takes a
' K021View.K021Table parent, and every constructor only casts its typed arguments to the base-type
' counterparts and forwards them.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports ObroFen.Data
Imports ObroFen.Utils.Hashing

Namespace P6.K021

  ''' <summary>
  ''' All real behaviour lives in the base class. This subclass overrides NewRow and RowType so the
  ''' base builds GRBEZPLURS1BERRowView instances rather than base row views, and its constructors
  ''' accept only this file's concrete types.
  ''' </summary>
  Public Class GRBEZPLURS1BERView
    Inherits BaseTypes.P6.K021.GRBEZPLURS1BERView

    ''' <summary>
    ''' Builds a view straight over a table with no parent row; CreateView uses this when parentRow
    ''' is Nothing. The CType widens to the base type, so it cannot fail for a non-null table, and
    ''' Nothing passes through as Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As GRBEZPLURS1BERTable)
      MyBase.New(CType(mt, BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERTable))
    End Sub

    ''' <summary>
    ''' Ties the view to a K021 parent row view through relation, which reaches the base unchanged.
    ''' CreateView selects this overload when the parent is a K021RowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021RowView), relation)
    End Sub

    ''' <summary>
    ''' Same as the K021RowView overload but for a raw K021Row, so a caller holding either form can
    ''' build the child view without converting first.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021Table.K021Row), relation)
    End Sub


    ''' <summary>
    ''' The parent here is a row view of this same view type, so relation links GRBEZPLURS1BER rows
    ''' to other GRBEZPLURS1BER rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS1BERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERRowView), relation)
    End Sub

    ''' <summary>
    ''' Self-parent case as above, for a table row instead of a row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS1BERTable.GRBEZPLURS1BERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow), relation)
    End Sub

    ''' <summary>
    ''' Returns True unconditionally for every instance, whatever the parent or relation.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' The base view calls this to wrap each inner table row. The cast narrows from ModelRowBase,
    ''' so Option Strict requires it to be explicit. An innerRow that is not a GRBEZPLURS1BERRow
    ''' raises InvalidCastException instead of yielding a mistyped row view.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New GRBEZPLURS1BERRowView(Me, CType(innerRow, GRBEZPLURS1BERTable.GRBEZPLURS1BERRow))
    End Function

    ''' <summary>
    ''' Reports the class that NewRow(innerRow) builds, so a change to one needs the same change to
    ''' the other.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRBEZPLURS1BERRowView)
      End Get
    End Property

#Region "TABLE"
    ''' <summary>
    ''' Acts as the factory for both views (CreateView) and rows (NewRow) of GRBEZPLURS1BER, and
    ''' always hangs under a K021 table.
    ''' </summary>
    Public Class GRBEZPLURS1BERTable
      Inherits BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERTable

      ''' <summary>
      ''' Protected and empty so that only this class and its subclasses can make a table without a
      ''' parent; Clone relies on it for a blank instance.
      ''' </summary>
      Protected Sub New()
      End Sub

      ''' <summary>
      ''' Widens the K021 parent table to its base type before the base constructor stores or uses
      ''' it.
      ''' </summary>
      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New(CType(parentTable, BaseTypes.P6.K021.K021View.K021Table))
      End Sub

      ''' <summary>
      ''' Builds a blank table through the protected constructor and returns whatever InitClone
      ''' gives back. Overriding Clone keeps the copy's runtime type GRBEZPLURS1BERTable, so the
      ''' CreateView and NewRow overrides still apply to it.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return MyBase.InitClone(New GRBEZPLURS1BERTable())
      End Function

      ''' <summary>
      ''' Parent types are tested in order: Nothing, K021RowView, K021Row, then this view's own row
      ''' view and row. For example, a K021Row with relation R yields New GRBEZPLURS1BERView(row,
      ''' R). When parentRow is Nothing, parentRelation is ignored and the view covers this table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New GRBEZPLURS1BERView(Me)
        ElseIf TypeOf (parentRow) Is K021View.K021RowView Then
          Return New GRBEZPLURS1BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is K021View.K021Table.K021Row Then
          Return New GRBEZPLURS1BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS1BERRowView Then
          Return New GRBEZPLURS1BERView(CType(parentRow, GRBEZPLURS1BERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS1BERTable.GRBEZPLURS1BERRow Then
          Return New GRBEZPLURS1BERView(CType(parentRow, GRBEZPLURS1BERTable.GRBEZPLURS1BERRow), parentRelation)
        End If
        ' Reached only for a non-null parentRow that matches none of the four tested types; the
        ' base then decides the result.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The row is bound to this table at construction and then passed through InitRow, whose
        ' result is returned.
        Return InitRow(New GRBEZPLURS1BERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GRBEZPLURS1BERRow)
        End Get
      End Property

#Region "ROW"
      ''' <summary>
      ''' Adds no members of its own. It gives the table's NewRow something concrete to build and
      ''' the view's NewRow cast a target.
      ''' </summary>
      Public Class GRBEZPLURS1BERRow
        Inherits BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow

        Public Sub New(ByVal table As GRBEZPLURS1BERTable)
          ' Widening cast of the owning table; Nothing passes through unchanged.
          MyBase.New(CType(table, BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERTable))
        End Sub

      End Class
#End Region
    End Class
#End Region

#Region "ROWVIEW"
    ''' <summary>
    ''' Pairs one GRBEZPLURS1BERRow with the GRBEZPLURS1BERView holding it; instances are created in
    ''' the view's NewRow.
    ''' </summary>
    Public Class GRBEZPLURS1BERRowView
      Inherits BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERRowView

      ''' <summary>
      ''' Both arguments only widen here; the narrowing check on the row has already happened in the
      ''' view's NewRow.
      ''' </summary>
      Public Sub New(ByVal container As GRBEZPLURS1BERView, ByVal innerRow As GRBEZPLURS1BERTable.GRBEZPLURS1BERRow)
        MyBase.New(CType(container, BaseTypes.P6.K021.GRBEZPLURS1BERView), CType(innerRow, BaseTypes.P6.K021.GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow))
      End Sub
    End Class
#End Region


  End Class

  ''' <summary>
  ''' Same layout and flow as GRBEZPLURS1BERView, applied to the GRBEZPLURS2BER types; the
  ''' parent-row overloads again accept K021 rows or this view's own rows.
  ''' </summary>
  Public Class GRBEZPLURS2BERView
    Inherits BaseTypes.P6.K021.GRBEZPLURS2BERView

    Public Sub New(ByVal mt As GRBEZPLURS2BERTable)
      MyBase.New(CType(mt, BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable))
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021RowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021Table.K021Row), relation)
    End Sub


    ''' <summary>
    ''' Self-parent overload: the relation connects GRBEZPLURS2BER rows to other GRBEZPLURS2BER
    ''' rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS2BERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZPLURS2BERTable.GRBEZPLURS2BERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow), relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    ''' <summary>
    ''' An inner row that is not a GRBEZPLURS2BERRow, or a subclass of it, fails this cast with
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New GRBEZPLURS2BERRowView(Me, CType(innerRow, GRBEZPLURS2BERTable.GRBEZPLURS2BERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRBEZPLURS2BERRowView)
      End Get
    End Property

#Region "TABLE"
    Public Class GRBEZPLURS2BERTable
      Inherits BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent must be a K021 table, the same parent type every table in this file uses.
      ''' </summary>
      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New(CType(parentTable, BaseTypes.P6.K021.K021View.K021Table))
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' Builds the blank copy through the protected parameterless constructor so the clone stays
        ' a GRBEZPLURS2BERTable.
        Return MyBase.InitClone(New GRBEZPLURS2BERTable())
      End Function

      ''' <summary>
      ''' Same dispatch order as in GRBEZPLURS1BERTable. The longer qualified names such as
      ''' GRBEZPLURS2BERView.GRBEZPLURS2BERRowView refer to the same nested types as the short
      ''' forms, so matching is unchanged.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New GRBEZPLURS2BERView(Me)
        ElseIf TypeOf (parentRow) Is K021View.K021RowView Then
          Return New GRBEZPLURS2BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is K021View.K021Table.K021Row Then
          Return New GRBEZPLURS2BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS2BERView.GRBEZPLURS2BERRowView Then
          Return New GRBEZPLURS2BERView(CType(parentRow, GRBEZPLURS2BERView.GRBEZPLURS2BERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS2BERTable.GRBEZPLURS2BERRow Then
          Return New GRBEZPLURS2BERView(CType(parentRow, GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow), parentRelation)
        End If
        ' Fallback for any other non-null parent row type; the result comes from the base.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Returns the InitRow result for a row bound to this table.
        Return InitRow(New GRBEZPLURS2BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GRBEZPLURS2BERRow)
        End Get
      End Property

#Region "ROW"
      Public Class GRBEZPLURS2BERRow
        Inherits BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow

        Public Sub New(ByVal table As GRBEZPLURS2BERTable)
          MyBase.New(CType(table, BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable))
        End Sub

      End Class
#End Region
    End Class
#End Region

#Region "ROWVIEW"
    ''' <summary>
    ''' Instances come only from GRBEZPLURS2BERView.NewRow, which has already checked the row type.
    ''' </summary>
    Public Class GRBEZPLURS2BERRowView
      Inherits BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERRowView

      Public Sub New(ByVal container As GRBEZPLURS2BERView, ByVal innerRow As GRBEZPLURS2BERTable.GRBEZPLURS2BERRow)
        MyBase.New(CType(container, BaseTypes.P6.K021.GRBEZPLURS2BERView), CType(innerRow, BaseTypes.P6.K021.GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow))
      End Sub
    End Class
#End Region


  End Class

  ''' <summary>
  ''' Third copy of the pattern, over the GRBEZPLURS3BER base types; constructors, dispatch and row
  ''' wrapping match the first view.
  ''' </summary>
  Public Class GRBEZPLURS3BERView
    Inherits BaseTypes.P6.K021.GRBEZPLURS3BERView

    Public Sub New(ByVal mt As GRBEZPLURS3BERTable)
      MyBase.New(CType(mt, BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERTable))
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021RowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021Table.K021Row), relation)
    End Sub


    ''' <summary>
    ''' A parent of this view's own row view type makes a view of GRBEZPLURS3BER rows under another
    ''' GRBEZPLURS3BER row.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS3BERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZPLURS3BERTable.GRBEZPLURS3BERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow), relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Narrowing cast; a row of any other class raises InvalidCastException, and Nothing passes
      ' through as Nothing.
      Return New GRBEZPLURS3BERRowView(Me, CType(innerRow, GRBEZPLURS3BERTable.GRBEZPLURS3BERRow))
    End Function

    ''' <summary>
    ''' Kept equal to the class built in NewRow(innerRow).
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRBEZPLURS3BERRowView)
      End Get
    End Property

#Region "TABLE"
    Public Class GRBEZPLURS3BERTable
      Inherits BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERTable

      ''' <summary>
      ''' Used by Clone to get an instance that has no parent table.
      ''' </summary>
      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New(CType(parentTable, BaseTypes.P6.K021.K021View.K021Table))
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return MyBase.InitClone(New GRBEZPLURS3BERTable())
      End Function

      ''' <summary>
      ''' Tests Nothing first, so a null parent always gives a whole-table view, even if
      ''' parentRelation is set. The remaining type tests run in the same order as in the other
      ''' tables.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New GRBEZPLURS3BERView(Me)
        ElseIf TypeOf (parentRow) Is K021View.K021RowView Then
          Return New GRBEZPLURS3BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is K021View.K021Table.K021Row Then
          Return New GRBEZPLURS3BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS3BERView.GRBEZPLURS3BERRowView Then
          Return New GRBEZPLURS3BERView(CType(parentRow, GRBEZPLURS3BERView.GRBEZPLURS3BERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS3BERTable.GRBEZPLURS3BERRow Then
          Return New GRBEZPLURS3BERView(CType(parentRow, GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow), parentRelation)
        End If
        ' Only non-null parents of an untested type reach the base.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' The new row is typed GRBEZPLURS3BERRow before InitRow sees it.
        Return InitRow(New GRBEZPLURS3BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GRBEZPLURS3BERRow)
        End Get
      End Property

#Region "ROW"
      Public Class GRBEZPLURS3BERRow
        Inherits BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow

        Public Sub New(ByVal table As GRBEZPLURS3BERTable)
          MyBase.New(CType(table, BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERTable))
        End Sub

      End Class
#End Region
    End Class
#End Region

#Region "ROWVIEW"
    Public Class GRBEZPLURS3BERRowView
      Inherits BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERRowView

      ''' <summary>
      ''' Widening casts only; the view argument comes from GRBEZPLURS3BERView.NewRow as Me.
      ''' </summary>
      Public Sub New(ByVal container As GRBEZPLURS3BERView, ByVal innerRow As GRBEZPLURS3BERTable.GRBEZPLURS3BERRow)
        MyBase.New(CType(container, BaseTypes.P6.K021.GRBEZPLURS3BERView), CType(innerRow, BaseTypes.P6.K021.GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow))
      End Sub
    End Class
#End Region


  End Class

  ''' <summary>
  ''' Fourth copy of the pattern, over the GRBEZPLURS4BER base types.
  ''' </summary>
  Public Class GRBEZPLURS4BERView
    Inherits BaseTypes.P6.K021.GRBEZPLURS4BERView

    Public Sub New(ByVal mt As GRBEZPLURS4BERTable)
      MyBase.New(CType(mt, BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERTable))
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021RowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021Table.K021Row), relation)
    End Sub


    ''' <summary>
    ''' Self-parent overload: the relation links GRBEZPLURS4BER rows to rows of the same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS4BERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZPLURS4BERTable.GRBEZPLURS4BERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow), relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' Any inner row that is not a GRBEZPLURS4BERRow makes this cast throw InvalidCastException.
      Return New GRBEZPLURS4BERRowView(Me, CType(innerRow, GRBEZPLURS4BERTable.GRBEZPLURS4BERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRBEZPLURS4BERRowView)
      End Get
    End Property

#Region "TABLE"
    Public Class GRBEZPLURS4BERTable
      Inherits BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERTable

      Protected Sub New()
      End Sub

      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New(CType(parentTable, BaseTypes.P6.K021.K021View.K021Table))
      End Sub

      ''' <summary>
      ''' Overriding keeps the clone's type GRBEZPLURS4BERTable, so views and rows made from the
      ''' copy are still the derived types.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return MyBase.InitClone(New GRBEZPLURS4BERTable())
      End Function

      ''' <summary>
      ''' Example: a GRBEZPLURS4BERRowView parent fails the first three tests and is matched by the
      ''' fourth, giving a self-parented view with parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New GRBEZPLURS4BERView(Me)
        ElseIf TypeOf (parentRow) Is K021View.K021RowView Then
          Return New GRBEZPLURS4BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is K021View.K021Table.K021Row Then
          Return New GRBEZPLURS4BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS4BERView.GRBEZPLURS4BERRowView Then
          Return New GRBEZPLURS4BERView(CType(parentRow, GRBEZPLURS4BERView.GRBEZPLURS4BERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS4BERTable.GRBEZPLURS4BERRow Then
          Return New GRBEZPLURS4BERView(CType(parentRow, GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow), parentRelation)
        End If
        ' Reached only when no test above matched a non-null parent.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Bound to this table at construction, then handed to InitRow, whose result is returned.
        Return InitRow(New GRBEZPLURS4BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GRBEZPLURS4BERRow)
        End Get
      End Property

#Region "ROW"
      Public Class GRBEZPLURS4BERRow
        Inherits BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow

        Public Sub New(ByVal table As GRBEZPLURS4BERTable)
          MyBase.New(CType(table, BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERTable))
        End Sub

      End Class
#End Region
    End Class
#End Region

#Region "ROWVIEW"
    Public Class GRBEZPLURS4BERRowView
      Inherits BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERRowView

      ''' <summary>
      ''' Both casts widen; the earlier narrowing cast in the view's NewRow already checked the row
      ''' type.
      ''' </summary>
      Public Sub New(ByVal container As GRBEZPLURS4BERView, ByVal innerRow As GRBEZPLURS4BERTable.GRBEZPLURS4BERRow)
        MyBase.New(CType(container, BaseTypes.P6.K021.GRBEZPLURS4BERView), CType(innerRow, BaseTypes.P6.K021.GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow))
      End Sub
    End Class
#End Region


  End Class

  ''' <summary>
  ''' Fifth and last copy of the pattern, over the GRBEZPLURS5BER base types. Changes made to one
  ''' wrapper in this file generally need repeating in the other four.
  ''' </summary>
  Public Class GRBEZPLURS5BERView
    Inherits BaseTypes.P6.K021.GRBEZPLURS5BERView

    Public Sub New(ByVal mt As GRBEZPLURS5BERTable)
      MyBase.New(CType(mt, BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERTable))
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021RowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.K021View.K021Table.K021Row), relation)
    End Sub


    ''' <summary>
    ''' Self-parent overload: the relation links GRBEZPLURS5BER rows to rows of the same type.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRBEZPLURS5BERRowView, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERRowView), relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZPLURS5BERTable.GRBEZPLURS5BERRow, ByVal relation As ModelRelation)
      MyBase.New(CType(parentRow, BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow), relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      ' A mismatched inner row raises InvalidCastException, the same as in the other four views.
      Return New GRBEZPLURS5BERRowView(Me, CType(innerRow, GRBEZPLURS5BERTable.GRBEZPLURS5BERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(GRBEZPLURS5BERRowView)
      End Get
    End Property

#Region "TABLE"
    Public Class GRBEZPLURS5BERTable
      Inherits BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERTable

      Protected Sub New()
      End Sub

      ''' <summary>
      ''' The parent is widened to the base K021 table type before it is forwarded.
      ''' </summary>
      Public Sub New(ByVal parentTable As K021View.K021Table)
        MyBase.New(CType(parentTable, BaseTypes.P6.K021.K021View.K021Table))
      End Sub

      Public Overrides Function Clone() As ModelTable
        ' The blank instance from the protected constructor keeps the clone a GRBEZPLURS5BERTable.
        Return MyBase.InitClone(New GRBEZPLURS5BERTable())
      End Function

      ''' <summary>
      ''' Same ordered type tests as the other tables. A K021RowView parent is matched by the second
      ''' test, before the checks on this table's own row types run.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        If parentRow Is Nothing Then
          Return New GRBEZPLURS5BERView(Me)
        ElseIf TypeOf (parentRow) Is K021View.K021RowView Then
          Return New GRBEZPLURS5BERView(CType(parentRow, K021View.K021RowView), parentRelation)
        ElseIf TypeOf (parentRow) Is K021View.K021Table.K021Row Then
          Return New GRBEZPLURS5BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS5BERView.GRBEZPLURS5BERRowView Then
          Return New GRBEZPLURS5BERView(CType(parentRow, GRBEZPLURS5BERView.GRBEZPLURS5BERRowView), parentRelation)
        ElseIf TypeOf (parentRow) Is GRBEZPLURS5BERTable.GRBEZPLURS5BERRow Then
          Return New GRBEZPLURS5BERView(CType(parentRow, GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow), parentRelation)
        End If
        ' Fallback to the base for any other non-null parent row.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Returns the InitRow result for a new row owned by this table.
        Return InitRow(New GRBEZPLURS5BERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(GRBEZPLURS5BERRow)
        End Get
      End Property

#Region "ROW"
      Public Class GRBEZPLURS5BERRow
        Inherits BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow

        Public Sub New(ByVal table As GRBEZPLURS5BERTable)
          MyBase.New(CType(table, BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERTable))
        End Sub

      End Class
#End Region
    End Class
#End Region

#Region "ROWVIEW"
    Public Class GRBEZPLURS5BERRowView
      Inherits BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERRowView

      ''' <summary>
      ''' Widening casts only; instances come from GRBEZPLURS5BERView.NewRow, which passes itself as
      ''' container.
      ''' </summary>
      Public Sub New(ByVal container As GRBEZPLURS5BERView, ByVal innerRow As GRBEZPLURS5BERTable.GRBEZPLURS5BERRow)
        MyBase.New(CType(container, BaseTypes.P6.K021.GRBEZPLURS5BERView), CType(innerRow, BaseTypes.P6.K021.GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow))
      End Sub
    End Class
#End Region


  End Class


End Namespace
