' Supplies the concrete view, table, row and row-view classes for BV_RT_TAXLITYPBER, each a thin
' subclass of its counterpart under BaseTypes that fixes which concrete types get created. The
' table builds seven child tables, hands out rows through InitRow and picks a view constructor
' from the runtime type of the parent row. The view then wraps each table row in its own row view.
Imports ObroFen.Data

Namespace PW.AKTEFHG
Public Class BV_RT_TAXLITYPBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_RT_TAXLITYPBERView

    Public Sub New(ByVal mt As BV_RT_TAXLITYPBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a view hang under one of its own rows; CreateView takes this path for a
    ''' BV_RT_TAXLITYPBERRowView parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view owned by this view; DirectCast throws InvalidCastException
    ''' for any row that is not a BV_RT_TAXLITYPBERRow, so only this table's rows may be passed in.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_RT_TAXLITYPBERRowView(Me, DirectCast(innerRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_RT_TAXLITYPBERRowView)
        End Get
    End Property

    Public Class BV_RT_TAXLITYPBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable

        ''' <summary>
        ''' Builds a table without a parent table; Clone relies on it.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Fills a fresh table with copies of Expressions and ExtendedProperties only; no rows are
        ''' copied here and no parent table is passed.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim t As ModelTable = New BV_RT_TAXLITYPBERTable
            Me.Expressions.CopyTo(t.Expressions)
            Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
            Return t
        End Function

        ''' <summary>
        ''' Constructs seven child tables with this table as their argument; the references are not
        ''' kept here, so any link back to this table is made by their constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim RT_TAXLITYPBERTable As RT_TAXLITYPBERTable = New RT_TAXLITYPBERTable(Me)
            Dim RT_TAXLISTABERTable As RT_TAXLISTABERTable = New RT_TAXLISTABERTable(Me)
            Dim RT_TAXLIANLBERTable As RT_TAXLIANLBERTable = New RT_TAXLIANLBERTable(Me)
            Dim RT_TAXLIFÄLLBERTable As RT_TAXLIFÄLLBERTable = New RT_TAXLIFÄLLBERTable(Me)
            Dim RT_TAXLISTUBERTable As RT_TAXLISTUBERTable = New RT_TAXLISTUBERTable(Me)
            Dim RT_TAXLISUDBERTable As RT_TAXLISUDBERTable = New RT_TAXLISUDBERTable(Me)
            Dim RT_TAXLIBEASTBERTable As RT_TAXLIBEASTBERTable = New RT_TAXLIBEASTBERTable(Me)
        End Sub

        ''' <summary>
        ''' Tests parentRow against four row types in turn; for example a BV_RT_TAXLITYPBERRowView
        ''' parent fails the two P5AKTE tests, matches the third and yields a view built from that
        ''' row and parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' default
            If (parentRow Is Nothing) Then Return New BV_RT_TAXLITYPBERView(Me)

            ' parentRow maybe the normal table or an data template! (RelationResolveDouble)!
            If (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            If (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

            If (TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView) Then Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView), parentRelation)
            If (TypeOf parentRow Is BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow) Then Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)

            ' Parent rows of none of the four types fall through to the base table's CreateView.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates a row bound to this table and returns whatever InitRow makes of it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_RT_TAXLITYPBERRow)
            End Get
        End Property

        Public Class BV_RT_TAXLITYPBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow

            Public Sub New(ByVal table As BV_RT_TAXLITYPBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    Public Class BV_RT_TAXLITYPBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERRowView
        Public Sub New(ByVal container As BV_RT_TAXLITYPBERView, ByVal innerRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class
End Namespace
