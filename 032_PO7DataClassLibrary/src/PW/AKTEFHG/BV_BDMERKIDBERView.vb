' Typed view over one model table, built from a view, a nested table and row class, and a row-view
' wrapper, each overriding a base type to name concrete types. In CreateView the table picks a
' view constructor from the parent row's runtime type, and the view's NewRow wraps inner rows as
' row views. CreateChildTables builds three child tables from this table. The table's NewRow makes
' typed rows through InitRow, and Clone returns a parentless table that holds only copied
' expressions and extended properties.
Namespace PW.AKTEFHG
Public Class BV_BDMERKIDBERView
    Inherits BaseTypes.PW.AKTEFHG.BV_BDMERKIDBERView


#Region "Standard Constructors"
    ''' <summary>
    ''' Root view over the full table; CreateView picks it when the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_BDMERKIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' P5AKTE parents are accepted both as row views and as raw rows, reached through the given
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A row of this same type, as a row view or raw row, may also serve as parent through a
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

    ''' <summary>
    ''' True for every instance, with no conditions.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ' End of Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType raises InvalidCastException when the inner row is not a BV_BDMERKIDBERRow, so only
        ' this table's rows can be wrapped.
        Return New BV_BDMERKIDBERRowView(Me, CType(innerRow, BV_BDMERKIDBERTable.BV_BDMERKIDBERRow))
    End Function
    ' End of Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Yields the wrapper type that NewRow produces, not the table row type.
            Return GetType(BV_BDMERKIDBERRowView)
        End Get
    End Property
    ' End of Property


    Public Class BV_BDMERKIDBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_BDMERKIDBERView.BV_BDMERKIDBERTable
        ''' <summary>
        ''' Empty protected constructor that Clone uses to obtain a table with no parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

#Region "Standard ModelTable Constructors"
        ''' <summary>
        ''' Normal construction hooks the table to the P5AKTE table supplied.
        ''' </summary>
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy starts parentless, and no rows are transferred here.
            Dim newTable As ObroFen.Data.ModelTable = New BV_BDMERKIDBERTable()

            MyBase.Expressions.CopyTo(newTable.Expressions)
            ' The target is cast to ModelRowContainer to reach its extended properties.
            MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return newTable
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Three child tables are created with this table as argument; the locals are not used
            ' afterwards, so the constructors' handling of the table is what these lines
            ' accomplish.
            Dim childBdMerkIdBer As New BDMERKIDBERTable(Me)
            Dim childBdMerkDtIdBer As New BDMERKDTIDBERTable(Me)
            Dim childBdMerkPersIdBer As New BDMERKPERSIDBERTable(Me)
        End Sub
        ' End of Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Nothing is tested first, yielding a root view; then the P5AKTE row view, P5AKTE row,
            ' own row view and own row are tried in that order.
            If (parentRow Is Nothing) Then
                Return New BV_BDMERKIDBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_BDMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_BDMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_BDMERKIDBERRowView Then
                Return New BV_BDMERKIDBERView(CType(parentRow, BV_BDMERKIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow Then
                Return New BV_BDMERKIDBERView(CType(parentRow, BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow), parentRelation)
            Else
                ' Any parent outside these four types is delegated to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ' End of Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' InitRow sets up the new typed row before it is handed back.
            Return MyBase.InitRow(New BV_BDMERKIDBERRow(Me))
        End Function
        ' End of Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_BDMERKIDBERRow)
            End Get
        End Property
        ' End of Property

        Public Class BV_BDMERKIDBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow


            Public Sub New(ByVal table As BV_BDMERKIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Holds one inner BV_BDMERKIDBERRow for this view; instances come from the view's NewRow.
    ''' </summary>
    Public Class BV_BDMERKIDBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_BDMERKIDBERView.BV_BDMERKIDBERRowView
        Public Sub New(ByVal container As BV_BDMERKIDBERView, ByVal innerRow As BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class
End Namespace
