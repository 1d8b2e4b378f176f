' Wires the BV_VERWEIIDBER view, table, row and row-view classes onto their BaseTypes bases,
' adding only the code that names a concrete type. Its table builds three child tables, creates
' rows through InitRow and chooses a view constructor from the parent row's runtime type. The view
' wraps each inner table row in a BV_VERWEIIDBERRowView owned by that view.
Imports ObroFen.Data

Namespace PW.AKTEFHG
Public Class BV_VERWEIIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_VERWEIIDBERView

    Public Sub New(ByVal mt As BV_VERWEIIDBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VERWEIIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Always True for this view, with no condition checked.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The inner row must be a BV_VERWEIIDBERRow or DirectCast throws InvalidCastException; the
    ''' resulting row view gets this view as its container.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VERWEIIDBERRowView(Me, DirectCast(innerRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow))
    End Function

    ''' <summary>
    ''' Matches the row-view type that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_VERWEIIDBERRowView)
        End Get
    End Property

    Public Class BV_VERWEIIDBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_VERWEIIDBERView.BV_VERWEIIDBERTable

        Protected Sub New()
        End Sub

        ''' <summary>
        ''' The parent table comes from P5AKTEView, the same type whose rows and row views
        ''' CreateView accepts as parents.
        ''' </summary>
        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Copies Expressions and ExtendedProperties into a table built by the protected
        ''' constructor; rows and the parent table are not carried over.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim t As ModelTable = New BV_VERWEIIDBERTable
            Me.Expressions.CopyTo(t.Expressions)
            Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
            Return t
        End Function

        ''' <summary>
        ''' Three child tables are constructed with this table as argument and their references are
        ''' dropped, so any tie to this table is made in their constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim VERWEIIDBERTable As VERWEIIDBERTable = New VERWEIIDBERTable(Me)
            Dim VERWEIBEMIDBERTable As VERWEIBEMIDBERTable = New VERWEIBEMIDBERTable(Me)
            Dim VERWEIIPCIDBERTable As VERWEIIPCIDBERTable = New VERWEIIPCIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' A parent row of this table's own types yields a view built from that row; for example a
        ''' BV_VERWEIIDBERRowView parent fails both P5AKTE tests and matches the third test.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' default
            If (parentRow Is Nothing) Then Return New BV_VERWEIIDBERView(Me)

            ' parentRow maybe the normal table or an data template! (RelationResolveDouble)!
            If (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then Return New BV_VERWEIIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            If (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then Return New BV_VERWEIIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

            If (TypeOf parentRow Is BV_VERWEIIDBERView.BV_VERWEIIDBERRowView) Then Return New BV_VERWEIIDBERView(DirectCast(parentRow, BV_VERWEIIDBERView.BV_VERWEIIDBERRowView), parentRelation)
            If (TypeOf parentRow Is BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow) Then Return New BV_VERWEIIDBERView(DirectCast(parentRow, BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow), parentRelation)

            ' Parent rows outside these four types are left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Builds a row bound to this table and returns it as InitRow leaves it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VERWEIIDBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VERWEIIDBERRow)
            End Get
        End Property

        Public Class BV_VERWEIIDBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow

            Public Sub New(ByVal table As BV_VERWEIIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    Public Class BV_VERWEIIDBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_VERWEIIDBERView.BV_VERWEIIDBERRowView
        Public Sub New(ByVal container As BV_VERWEIIDBERView, ByVal innerRow As BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class
End Namespace
