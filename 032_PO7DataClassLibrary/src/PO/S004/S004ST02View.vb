' Defines a view over a child table that sits under the S004 table, together with that table's row
' class and a row view class that wraps its rows. The table builds one child table of its own. Its
' CreateView picks a view constructor from the runtime type of the parent row, so a view can hang
' off an S004 row, an S004 row view, or a row or row view of this same table. The view's NewRow
' wraps each inner row in S004ST02RowView, which is also the type RowType reports.
#Region "Imports"

Imports ObroFen.Data.Specialized
Imports ObroFen.Data

#End Region

Namespace PO.S004

Public Class S004ST02View
    Inherits PO7DataClassLibrary.BaseTypes.PO.S004.S004ST02View

#Region "Constructor"

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView uses this overload when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(mt As S004ST02Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the declared type of the parent and all pass
    ''' it on unchanged to the base class; CreateView picks the overload that matches.
    ''' </summary>
    Public Sub New(parentRow As S004View.S004RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As S004View.S004Table.S004Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As S004ST02RowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As S004ST02Table.S004ST02Row, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#End Region

#Region "Row Factory"

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' DirectCast throws InvalidCastException if the inner row is not an S004ST02Row, so rows
        ' reaching this view must come from S004ST02Table.NewRow or be of that class.
        Return New S004ST02RowView(Me, DirectCast(innerRow, S004ST02Table.S004ST02Row))
    End Function

    ''' <summary>
    ''' Must stay equal to the class NewRow above returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(S004ST02RowView)
        End Get
    End Property

#End Region

    Public Class S004ST02Table
        Inherits PO7DataClassLibrary.BaseTypes.PO.S004.S004ST02View.S004ST02Table

#Region "Constructor"

        ''' <summary>
        ''' Parameterless constructor kept for Clone; being protected, outside callers must supply a
        ''' parent table.
        ''' </summary>
        Protected Sub New()
        End Sub


        Public Sub New(ByVal parentTable As S004View.S004Table)
            MyBase.New(parentTable)
        End Sub

#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Creating the empty instance here makes the copy this derived table type rather than
            ' the base type, and InitClone then fills it.
            Return InitClone(New S004ST02Table())
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Builds the single child table and gives it this table as its parent argument.
            Dim fegruidChild As New BaseTypes.PO.S004.S004ST02View.FEGRUIDTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' The tests run from first to last. A parent row that matches none of the four types
            ' falls through to the base CreateView.
            If parentRow Is Nothing Then
                Return New S004ST02View(Me)
            ElseIf TypeOf parentRow Is S004View.S004RowView Then
                Return New S004ST02View(DirectCast(parentRow, S004View.S004RowView), parentRelation)
            ElseIf TypeOf parentRow Is S004View.S004Table.S004Row Then
                Return New S004ST02View(DirectCast(parentRow, S004View.S004Table.S004Row), parentRelation)
            ElseIf TypeOf parentRow Is S004ST02View.S004ST02RowView Then
                Return New S004ST02View(DirectCast(parentRow, S004ST02View.S004ST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is S004ST02View.S004ST02Table.S004ST02Row Then
                Return New S004ST02View(DirectCast(parentRow, S004ST02View.S004ST02Table.S004ST02Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

#Region "Row Factory"

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New S004ST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(S004ST02Row)
            End Get
        End Property

        Public Class S004ST02Row
            Inherits PO7DataClassLibrary.BaseTypes.PO.S004.S004ST02View.S004ST02Table.S004ST02Row

#Region "Constructor"

            Public Sub New(ByVal table As S004ST02Table)
                MyBase.New(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

    Public Class S004ST02RowView
        Inherits PO7DataClassLibrary.BaseTypes.PO.S004.S004ST02View.S004ST02RowView

        Public Sub New(ByVal container As S004ST02View, ByVal innerRow As S004ST02Table.S004ST02Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
