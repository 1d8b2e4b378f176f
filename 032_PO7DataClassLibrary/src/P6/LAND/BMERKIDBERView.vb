' Specializes the generated BMERKIDBER view types under LAND so that the data framework builds
' these derived view, table, row and row-view classes. The table is built under a LAND table, and
' its NewRow produces the derived row. CreateView picks a view constructor from the parent row's
' runtime type: a LAND row, a LAND row view, or a row of this same type. The view's NewRow wraps
' each table row in the derived row view. There are no child tables of its own.
Namespace P6.LAND

Public Class BMERKIDBERView
    Inherits BaseTypes.P6.LAND.BMERKIDBERView

    ''' <summary>
    ''' Unfiltered view over the whole table, used by CreateView when the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BMERKIDBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' LAND row-view and LAND row overloads let either form of parent open a related view.
    ''' </summary>
    Public Sub New(ByVal parentRow As LANDView.LANDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LANDView.LANDTable.LANDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A row of this same type may act as parent, so this view can be opened under one of its own
    ''' rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Gets a value indicating whether the view is gui compatible.
    ''' </summary>
    ''' <value>True.</value>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The cast relies on the table's NewRow having created a BMERKIDBERRow; any other inner row
    ''' type throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BMERKIDBERView.BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow))
    End Function

    ''' <summary>
    ''' Must stay equal to the type produced by NewRow(innerRow).
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BMERKIDBERView.BMERKIDBERRowView)
        End Get
    End Property

    Public Class BMERKIDBERTable
        Inherits BaseTypes.P6.LAND.BMERKIDBERView.BMERKIDBERTable

        ''' <summary>
        ''' Used by Clone to get an empty instance of the derived type.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As LANDView.LANDTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Cloning into the derived type keeps this class's overrides on the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BMERKIDBERView.BMERKIDBERTable())
        End Function


        ''' <summary>
        ''' Example: a LANDRowView parent yields a view built with that row view and the relation.
        ''' Unrecognised parent types go to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is LANDView.LANDRowView Then
                Return New BMERKIDBERView(CType(parentRow, LANDView.LANDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                Return New BMERKIDBERView(CType(parentRow, LANDView.LANDTable.LANDRow), parentRelation)
            ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERRowView Then
                Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
                Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Rows built here are the type that the view's NewRow casts to.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row class created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Derived table row; it only binds the row to this table type.
        ''' </summary>
        Public Class BMERKIDBERRow
            Inherits BaseTypes.P6.LAND.BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow

            Public Sub New(ByVal table As BMERKIDBERView.BMERKIDBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class BMERKIDBERRowView
        Inherits BaseTypes.P6.LAND.BMERKIDBERView.BMERKIDBERRowView
        ''' <summary>
        ''' Wraps a table row for the given containing view.
        ''' </summary>
        Public Sub New(ByVal container As BMERKIDBERView, ByVal innerRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
