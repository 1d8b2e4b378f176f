' Specializes the generated BV_BGANTEILBER view types under KOVE so that the data framework builds
' these derived view, table, row and row-view classes instead of the base ones. The table works as
' the factory. NewRow creates table rows, and CreateView chooses a view constructor from the
' runtime type of the parent row. The view's NewRow then wraps each table row in a row view. The
' table is built under a KOVE table, and CreateChildTables attaches four child tables to it.
Namespace P6.KOVE

Public Class BV_BGANTEILBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView

    ''' <summary>
    ''' Unfiltered view over the whole table; CreateView uses it when no parent row is given.
    ''' </summary>
    Sub New(ByVal mt As BV_BGANTEILBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Views opened under a parent row through a relation; the KOVE row-view and KOVE row overloads
    ''' let either form of parent be passed without conversion.
    ''' </summary>
    Sub New(ByVal parentRow As KOVEView.KOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As KOVEView.KOVETable.KOVERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' These two overloads take a row of this same type as parent, so a view of this type can be
    ''' opened under one of its own rows.
    ''' </summary>
    Sub New(ByVal parentRow As BV_BGANTEILBERView.BV_BGANTEILBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Sub New(ByVal parentRow As BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow, ByVal relation As ObroFen.Data.ModelRelation)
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
    ''' Called by the base view for each inner row; CType throws if the row is not this file's
    ''' BV_BGANTEILBERRow, which the table's NewRow guarantees for rows it creates.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_BGANTEILBERView.BV_BGANTEILBERRowView(Me, CType(innerRow, BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow))
    End Function

    ''' <summary>
    ''' Must name the type returned by NewRow(innerRow) above; change both together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_BGANTEILBERView.BV_BGANTEILBERRowView)
        End Get
    End Property

    Public Class BV_BGANTEILBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BV_BGANTEILBERTable

        ''' <summary>
        ''' Parameterless constructor used by Clone to get an empty instance of the derived type.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal parentTable As KOVEView.KOVETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Building the derived type here rather than the base type keeps the overrides below on
        ''' the cloned table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BV_BGANTEILBERView.BV_BGANTEILBERTable())
        End Function

        ''' <summary>
        ''' The locals are never read; each child table gets this table as its constructor argument.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim t As PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BGANTEILBERTable = New PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BGANTEILBERTable(Me)
            Dim t2 As PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.PZANTEILBERTable = New PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.PZANTEILBERTable(Me)
            Dim t3 As PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.KSTNRBERTable = New PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.KSTNRBERTable(Me)
            Dim t4 As PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BEMBERTable = New PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BEMBERTable(Me)
        End Sub

        ''' <summary>
        ''' Dispatches on the parent's runtime type. For example, a KOVERow parent takes the KOVERow
        ''' constructor with the given relation. A parent of any other type goes to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_BGANTEILBERView(Me)
            ElseIf TypeOf parentRow Is KOVEView.KOVERowView Then
                Return New BV_BGANTEILBERView(CType(parentRow, KOVEView.KOVERowView), parentRelation)
            ElseIf TypeOf parentRow Is KOVEView.KOVETable.KOVERow Then
                Return New BV_BGANTEILBERView(CType(parentRow, KOVEView.KOVETable.KOVERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BGANTEILBERView.BV_BGANTEILBERRowView Then
                Return New BV_BGANTEILBERView(CType(parentRow, BV_BGANTEILBERView.BV_BGANTEILBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow Then
                Return New BV_BGANTEILBERView(CType(parentRow, BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Passing the derived row to InitRow makes every row created here the type that the view's
        ''' NewRow casts to.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow(Me))
        End Function

        ''' <summary>
        ''' Must match the row class created in NewRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Table row type; it adds only a constructor that ties the row to this derived table.
        ''' </summary>
        Public Class BV_BGANTEILBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow

            Public Sub New(ByVal table As BV_BGANTEILBERView.BV_BGANTEILBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Row view that pairs a row with the view containing it; instances come from the view's
    ''' NewRow.
    ''' </summary>
    Public Class BV_BGANTEILBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.KOVE.BV_BGANTEILBERView.BV_BGANTEILBERRowView
        Public Sub New(ByVal container As BV_BGANTEILBERView, ByVal innerRow As BV_BGANTEILBERView.BV_BGANTEILBERTable.BV_BGANTEILBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
