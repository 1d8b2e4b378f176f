' Typed view over one model table, consisting of a view, a nested table with its row class, and a
' row-view wrapper, all overriding base types to fix concrete types. The table's CreateView
' chooses a view constructor based on the parent row's runtime type. The view's NewRow wraps each
' inner row in a row view. CreateChildTables builds two child tables from this table, NewRow
' creates typed rows through InitRow, and Clone returns a parentless table with only expressions
' and extended properties copied.
Namespace PW.AKTEFHG
Public Class BV_AMTAZIDBERView
    Inherits BaseTypes.PW.AKTEFHG.BV_AMTAZIDBERView


#Region "Standard Constructors"
    ''' <summary>
    ''' Root view spanning the whole table; used when CreateView gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As BV_AMTAZIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Parent may be a P5AKTE row view or the raw P5AKTE row, followed through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' Overloads with this type's own row view or row allow a relation between rows of the same
    ''' kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERTable.BV_AMTAZIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

    ''' <summary>
    ''' Returns True unconditionally.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ' End of Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The inner row must be a BV_AMTAZIDBERRow, or CType throws InvalidCastException.
        Return New BV_AMTAZIDBERRowView(Me, CType(innerRow, BV_AMTAZIDBERTable.BV_AMTAZIDBERRow))
    End Function
    ' End of Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Matches the wrapper type built by NewRow, not the inner row type.
            Return GetType(BV_AMTAZIDBERRowView)
        End Get
    End Property
    ' End of Property


    Public Class BV_AMTAZIDBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_AMTAZIDBERView.BV_AMTAZIDBERTable
        ''' <summary>
        ''' Protected and empty; Clone relies on it to make a table without a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

#Region "Standard ModelTable Constructors"
        ''' <summary>
        ''' Standard path: the table is bound to the given P5AKTE table.
        ''' </summary>
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new table comes from the parentless constructor, and this method does not copy
            ' any rows into it.
            Dim newTable As ObroFen.Data.ModelTable = New BV_AMTAZIDBERTable()

            MyBase.Expressions.CopyTo(newTable.Expressions)
            ' The cast to ModelRowContainer gives access to the target's extended properties.
            MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return newTable
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Two child tables are constructed with this table; nothing further is done with the
            ' local variables, so each constructor's use of the table is the whole effect.
            Dim childAmtAzIdBer As New AMTAZIDBERTable(Me)
            Dim childAmtAzDtIdBer As New AMTAZDTIDBERTable(Me)
        End Sub
        ' End of Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing yields a root view; the next four branches match the known parent types in
            ' turn.
            If (parentRow Is Nothing) Then
                Return New BV_AMTAZIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_AMTAZIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_AMTAZIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_AMTAZIDBERRowView Then
                Return New BV_AMTAZIDBERView(CType(parentRow, BV_AMTAZIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow Then
                Return New BV_AMTAZIDBERView(CType(parentRow, BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow), parentRelation)
            Else
                ' Any other parent type is handled by the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ' End of Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The fresh typed row goes through InitRow before being returned.
            Return MyBase.InitRow(New BV_AMTAZIDBERRow(Me))
        End Function
        ' End of Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_AMTAZIDBERRow)
            End Get
        End Property
        ' End of Property

        Public Class BV_AMTAZIDBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow


            Public Sub New(ByVal table As BV_AMTAZIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Binds this view to one inner BV_AMTAZIDBERRow; created by the view's NewRow.
    ''' </summary>
    Public Class BV_AMTAZIDBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_AMTAZIDBERView.BV_AMTAZIDBERRowView
        Public Sub New(ByVal container As BV_AMTAZIDBERView, ByVal innerRow As BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class
End Namespace
