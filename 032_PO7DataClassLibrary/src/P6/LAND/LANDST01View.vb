' Specializes the generated LANDST01 view types under LAND so that the data framework builds the
' derived view, table, row and row-view classes. The table is built under a LAND table, creates
' two child tables, and produces derived rows. Its CreateView chooses a view constructor from the
' parent row's runtime type. The view's NewRow wraps each table row in the derived row view, and
' RowType reports that same type.
Namespace P6.LAND
Public Class LANDST01View
    Inherits BaseTypes.P6.LAND.LANDST01View

    ''' <summary>
    ''' Unfiltered view over the whole table, returned by CreateView when there is no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As LANDST01Table)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The LAND row-view and LAND row overloads let either form of parent open a related view.
    ''' </summary>
    Public Sub New(ByVal parentRow As LANDView.LANDRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LANDView.LANDTable.LANDRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A LANDST01 row or row view may also act as parent, so this view can be opened under its own
    ''' rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As LANDST01View.LANDST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As LANDST01View.LANDST01Table.LANDST01Row, ByVal relation As ObroFen.Data.ModelRelation)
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
    ''' The cast succeeds for rows created by the table's NewRow; any other inner row type throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LANDST01View.LANDST01RowView(Me, CType(innerRow, LANDST01View.LANDST01Table.LANDST01Row))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow(innerRow) returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LANDST01View.LANDST01RowView)
        End Get
    End Property

    Public Class LANDST01Table
        Inherits BaseTypes.P6.LAND.LANDST01View.LANDST01Table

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
        ''' Cloning into the derived type keeps the overrides below on the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New LANDST01View.LANDST01Table())
        End Function

        ''' <summary>
        ''' The locals are never read; each child table receives this table as its constructor
        ''' argument.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.ADRSTable
            Dim t As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.ADRSTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.ADRSTable(Me)

            ' Child PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.VGARTTable
            Dim t2 As PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.VGARTTable = New PO7DataClassLibrary.BaseTypes.P6.LAND.LANDST01View.VGARTTable(Me)

        End Sub


        ''' <summary>
        ''' Example: a LANDST01Row parent takes the last typed branch with the given relation. A
        ''' parent whose type matches no branch goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New LANDST01View(Me)
            ElseIf TypeOf parentRow Is LANDView.LANDRowView Then
                Return New LANDST01View(CType(parentRow, LANDView.LANDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                Return New LANDST01View(CType(parentRow, LANDView.LANDTable.LANDRow), parentRelation)
            ElseIf TypeOf parentRow Is LANDST01View.LANDST01RowView Then
                Return New LANDST01View(CType(parentRow, LANDST01View.LANDST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is LANDST01View.LANDST01Table.LANDST01Row Then
                Return New LANDST01View(CType(parentRow, LANDST01View.LANDST01Table.LANDST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Rows created here are the type that the view's NewRow casts to.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New LANDST01View.LANDST01Table.LANDST01Row(Me))
        End Function

        ''' <summary>
        ''' Must match the row class created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LANDST01View.LANDST01Table.LANDST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Derived table row; it only binds the row to this table type.
        ''' </summary>
        Public Class LANDST01Row
            Inherits BaseTypes.P6.LAND.LANDST01View.LANDST01Table.LANDST01Row

            Public Sub New(ByVal table As LANDST01View.LANDST01Table)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class LANDST01RowView
        Inherits BaseTypes.P6.LAND.LANDST01View.LANDST01RowView
        ''' <summary>
        ''' Wraps a table row for the given containing view; instances come from the view's NewRow.
        ''' </summary>
        Public Sub New(ByVal container As LANDST01View, ByVal innerRow As LANDST01View.LANDST01Table.LANDST01Row)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
