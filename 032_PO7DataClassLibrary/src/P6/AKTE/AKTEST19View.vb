' Offers AKTEST19 data as a view over the whole table or over the rows of one parent row, with
' concrete table, row and row-view types. AKTEST19Table creates two child tables, produces
' AKTEST19Row objects and, in CreateView, chooses a view constructor from the run-time type of the
' parent row. Each AKTEST19Row the view exposes is wrapped in an AKTEST19RowView that points to
' both the view and the row.
Imports PO7DataClassLibrary.BaseTypes.P6.AKTE
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.AKTE
Public Class AKTEST19View
    Inherits BaseTypes.P6.AKTE.AKTEST19View

    ''' <summary>
    ''' Given a table alone, the view covers all of it with no parent or relation.
    ''' </summary>
    Public Sub New(ByVal mt As AKTEST19Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' These accept an AKTE parent as a row view or as a table row; CreateView calls the fitting
    ''' one.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Needed when the relation's parent is itself an AKTEST19 row.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEST19RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As AKTEST19Table.AKTEST19Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' innerRow must be an AKTEST19Row, or the CType throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST19RowView(Me, CType(innerRow, AKTEST19Table.AKTEST19Row))
    End Function

    ''' <summary>
    ''' Names the type NewRow returns, always AKTEST19RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST19RowView)
        End Get
    End Property

    Public Class AKTEST19Table
        Inherits BaseTypes.P6.AKTE.AKTEST19View.AKTEST19Table

        ''' <summary>
        ''' Clone relies on this to get a table with no parent.
        ''' </summary>
        Protected Sub New()

        End Sub

        Public Sub New(ByVal parentTable As AKTEView.AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Returns the result of InitClone applied to a new, unattached table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New AKTEST19Table)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The AKTEST19ST01 table is created first and WICHTUZ second, each given this table as
            ' its parent; unlike WICHTUZ, the first is not qualified with BaseTypes.
            Dim aktest19st01Table As New AKTEST19ST01View.AKTEST19ST01Table(Me)
            Dim wichtuzTable As New BaseTypes.P6.AKTE.AKTEST19View.WICHTUZTable(Me)
        End Sub

        ''' <summary>
        ''' Nothing means a root view over this table; otherwise the first TypeOf test that matches,
        ''' subclasses included, picks the overload. A plain AKTEView.AKTETable.AKTERow parent, for
        ''' instance, takes the third branch.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New AKTEST19View(Me)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTERowView Then
                Return New AKTEST19View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEView.AKTETable.AKTERow Then
                Return New AKTEST19View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST19RowView Then
                Return New AKTEST19View(CType(parentRow, AKTEST19RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is AKTEST19Table.AKTEST19Row Then
                Return New AKTEST19View(CType(parentRow, AKTEST19Table.AKTEST19Row), parentRelation)
            End If

            ' The base implementation handles every other parent type.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' A new AKTEST19Row bound to this table goes through InitRow, and that result is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New AKTEST19Row(Me))
        End Function

        ''' <summary>
        ''' Matches NewRow, which always makes AKTEST19Row.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(AKTEST19Row)
            End Get
        End Property


        Public Class AKTEST19Row
            Inherits BaseTypes.P6.AKTE.AKTEST19View.AKTEST19Table.AKTEST19Row

            Public Sub New(ByVal table As AKTEST19Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class AKTEST19RowView
        Inherits BaseTypes.P6.AKTE.AKTEST19View.AKTEST19RowView

        ''' <summary>
        ''' Pairs this view with one AKTEST19Row; instances come from the view's NewRow.
        ''' </summary>
        Public Sub New(ByVal container As AKTEST19View, ByVal innerRow As AKTEST19Table.AKTEST19Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
