' Exposes AKTEST13 rows as a GUI-compatible view nested under the AKTE level. CreateView on the
' table picks a view constructor by the parent row's runtime type. The view's NewRow wraps each
' AKTEST13Row in an AKTEST13RowView. The table builds its BTRID and BTRWSL child tables and clones
' through its protected parameterless constructor.
Option Explicit On
Option Infer Off
Option Strict On
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Extensions

Namespace P6.AKTE
Partial Public Class AKTEST13View
Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST13View
Public Sub New(ByVal mt As AKTEST13Table)

    MyBase.New(mt)

End Sub
''' <summary>
''' A parent may be an AKTE row view or row, or a row view or row of this same type; each overload
''' hands both arguments to the base unchanged.
''' </summary>
Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
Public Sub New(ByVal parentRow As AKTEST13RowView, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
Public Sub New(ByVal parentRow As AKTEST13Table.AKTEST13Row, ByVal relation As ModelRelation)

    MyBase.New(parentRow, relation)

End Sub
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' An inner row of any other type makes DirectCast throw InvalidCastException, so a mismatched
    ''' row fails here rather than later.
    ''' </summary>
    Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New AKTEST13RowView(Me, DirectCast(innerRow, AKTEST13Table.AKTEST13Row))
    End Function
''' <summary>
''' The view reports the row-view type and the table reports the row type; changing one class
''' requires matching the NewRow that creates it.
''' </summary>
Public Overrides ReadOnly Property RowType() As System.Type
    Get
        Return GetType(AKTEST13RowView)
    End Get
End Property
    Partial Public Class AKTEST13Table
    Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST13View.AKTEST13Table

    Protected Sub New()

        MyBase.New()

    End Sub
    Public Sub New(ByVal parentTable As AKTEView.AKTETable)

        MyBase.New(parentTable)

    End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New AKTEST13Table)

        End Function
        Protected Overrides Sub CreateChildTables()

            ' Each child table is given Me, so it is constructed against this table, first BTRID
            ' and then BTRWSL.
            Dim btridTable As New BTRIDTable(Me)
            Dim btrwslTable As New BTRWSLTable(Me)

        End Sub
    ''' <summary>
    ''' The first TypeOf test that matches selects the constructor; Nothing yields a parentless
    ''' view, and unmatched parent types go to the base CreateView.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
            Return New AKTEST13View(Me)
        ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
            Return New AKTEST13View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
            Return New AKTEST13View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST13RowView Then
            Return New AKTEST13View(DirectCast(parentRow, AKTEST13RowView), parentRelation)
        ElseIf TypeOf parentRow Is AKTEST13Table.AKTEST13Row Then
            Return New AKTEST13View(DirectCast(parentRow, AKTEST13Table.AKTEST13Row), parentRelation)
        Else
            Return MyBase.CreateView(parentRelation, parentRow)
        End If
    End Function
    Public Overrides Function NewRow() As ModelRowBase

        ' The row is created for this table, and InitRow's result is what gets returned.
        Return InitRow(New AKTEST13Row(Me))

    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(AKTEST13Row)
        End Get
    End Property
        Public Class AKTEST13Row
        Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST13View.AKTEST13Table.AKTEST13Row

            Public Sub New(ByVal table As AKTEST13Table)

                MyBase.New(table)

            End Sub

        End Class

    End Class
Partial Public Class AKTEST13RowView
Inherits PO7DataClassLibrary.BaseTypes.P6.AKTE.AKTEST13View.AKTEST13RowView
Public Sub New(ByVal container As AKTEST13View, ByVal innerRow As AKTEST13Table.AKTEST13Row)

    MyBase.New(container, innerRow)

End Sub
End Class
End Class
End Namespace
