' Wraps the HOCDST01 data in GUI-capable typed classes over generated base types: a view, its
' table, the table's row class and a row-view wrapper. The table attaches one child ID table when
' its child tables are built. CreateView roots a view either at the table or at a HOCD or HOCDST01
' parent row, chosen by the parent row's runtime type. The view turns inner rows into
' HOCDST01RowView wrappers.
Option Strict Off
Option Explicit On

Imports PatConstants.Meldungen.P6
Imports ObroFen.Data

Namespace P6.HOCD

Public Class HOCDST01View
    Inherits BaseTypes.P6.HOCD.HOCDST01View

    ''' <summary>
    ''' Table-rooted constructor, used by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As HOCDST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These parent-row overloads let a view sit below a HOCD record or a HOCDST01 record, given as
    ''' a row view or as a raw row, through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As HOCDView.HOCDRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDView.HOCDTable.HOCDRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As HOCDST01Table.HOCDST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' The cast throws InvalidCastException if innerRow comes from a table whose rows are not
        ' HOCDST01Row.
        Return New HOCDST01RowView(Me, CType(innerRow, HOCDST01Table.HOCDST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(HOCDST01RowView)
        End Get
    End Property

    Public Class HOCDST01Table
        Inherits BaseTypes.P6.HOCD.HOCDST01View.HOCDST01Table

        ''' <summary>
        ''' Clone uses this constructor to build the empty instance that it hands to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As HOCDView.HOCDTable)
            MyBase.New(parentTable)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return CType(InitClone(New HOCDST01Table), ModelTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Builds the single child ID table with this table as its parent; the local variable
            ' only receives the new instance.
            Dim childTable As Object
            childTable = New BaseTypes.P6.HOCD.HOCDST01View.IDTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' Nothing roots the view at this table and drops parentRelation. Otherwise each branch
            ' casts to the tested type to reach the matching overload: for example, a raw HOCDRow
            ' yields New HOCDST01View(row, parentRelation). Unknown types go to the base class.
            If parentRow Is Nothing Then
                Return New HOCDST01View(Me)
            ElseIf TypeOf parentRow Is HOCDView.HOCDRowView Then
                Return New HOCDST01View(CType(parentRow, HOCDView.HOCDRowView), parentRelation)
            ElseIf TypeOf parentRow Is HOCDView.HOCDTable.HOCDRow Then
                Return New HOCDST01View(CType(parentRow, HOCDView.HOCDTable.HOCDRow), parentRelation)
            ElseIf TypeOf parentRow Is HOCDST01RowView Then
                Return New HOCDST01View(CType(parentRow, HOCDST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is HOCDST01Table.HOCDST01Row Then
                Return New HOCDST01View(CType(parentRow, HOCDST01Table.HOCDST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is owned by this table and goes through InitRow before the caller gets
            ' it.
            Return InitRow(New HOCDST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HOCDST01Row)
            End Get
        End Property

        Public Class HOCDST01Row
            Inherits BaseTypes.P6.HOCD.HOCDST01View.HOCDST01Table.HOCDST01Row

            Public Sub New(ByVal table As HOCDST01Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class HOCDST01RowView
        Inherits BaseTypes.P6.HOCD.HOCDST01View.HOCDST01RowView

        Public Sub New(ByVal container As HOCDST01View, ByVal innerRow As HOCDST01Table.HOCDST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class
End Namespace
