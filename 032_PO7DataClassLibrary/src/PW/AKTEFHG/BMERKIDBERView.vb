' Typed view over one model table, made of a view, its nested table and row class, and a row-view
' wrapper, each overriding a base type to supply concrete types. The table's CreateView picks a
' view constructor by the runtime type of the parent row. The view's NewRow then wraps each inner
' table row in a row view. The table builds its own typed rows through NewRow and InitRow, and
' Clone produces a parentless copy carrying only expressions and extended properties.
Namespace PW.AKTEFHG
Public Class BMERKIDBERView
    Inherits BaseTypes.PW.AKTEFHG.BMERKIDBERView


#Region "Standard Constructors"
    ''' <summary>
    ''' Root view over the whole table; CreateView uses it when no parent row is supplied.
    ''' </summary>
    Public Sub New(ByVal mt As BMERKIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Child view reached through a relation from a P5AKTE row view; the next overload accepts the
    ''' underlying P5AKTE row instead of its view wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' These two overloads take this view's own row view or row, so a relation can lead from one
    ''' row of this kind to others of the same kind.
    ''' </summary>
    Public Sub New(ByVal parentRow As BMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

    ''' <summary>
    ''' Fixed at True for every instance, independent of the table or parent row.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ' End of Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType throws InvalidCastException unless the inner row is a BMERKIDBERRow, so only rows
        ' of this table type can be wrapped here.
        Return New BMERKIDBERRowView(Me, CType(innerRow, BMERKIDBERTable.BMERKIDBERRow))
    End Function
    ' End of Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Reports the wrapper type that NewRow produces, not the inner table row type.
            Return GetType(BMERKIDBERRowView)
        End Get
    End Property
    ' End of Property


    Public Class BMERKIDBERTable
        Inherits BaseTypes.PW.AKTEFHG.BMERKIDBERView.BMERKIDBERTable
        ''' <summary>
        ''' Left protected and empty so Clone can create a table with no parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

#Region "Standard ModelTable Constructors"
        ''' <summary>
        ''' Regular construction binds the table to the P5AKTE table passed in.
        ''' </summary>
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Built through the protected constructor, so the copy has no parent table, and no
            ' rows are copied in this method.
            Dim newTable As ObroFen.Data.ModelTable = New BMERKIDBERTable()

            MyBase.Expressions.CopyTo(newTable.Expressions)
            ' Extended properties are reached through ModelRowContainer, hence the cast on the
            ' target before copying.
            MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return newTable
        End Function

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing is tested first and yields a root view; the four known parent types follow,
            ' and any other parent falls through to the base implementation.
            If (parentRow Is Nothing) Then
                Return New BMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BMERKIDBERRowView Then
                Return New BMERKIDBERView(CType(parentRow, BMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow Then
                Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The typed row is passed through InitRow before it is returned, so callers receive an
            ' initialized row.
            Return MyBase.InitRow(New BMERKIDBERRow(Me))
        End Function
        ' End of Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKIDBERRow)
            End Get
        End Property
        ' End of Property

        Public Class BMERKIDBERRow
            Inherits BaseTypes.PW.AKTEFHG.BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow


            Public Sub New(ByVal table As BMERKIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Pairs this view with one inner BMERKIDBERRow; instances come from the view's NewRow.
    ''' </summary>
    Public Class BMERKIDBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BMERKIDBERView.BMERKIDBERRowView
        Public Sub New(ByVal container As BMERKIDBERView, ByVal innerRow As BMERKIDBERTable.BMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class
End Namespace
