' Provides the concrete classes behind BV_VARFLDIDBER: a view, its table, a table row and a row
' view, each deferring to its BaseTypes parent except where a concrete type must be named. The
' table has a single child table, produces rows via InitRow and maps the parent row's runtime type
' to one of the view constructors. The view wraps inner rows in BV_VARFLDIDBERRowView.
Imports ObroFen.Data

Namespace PW.AKTEFHG
''' <summary>
''' Every constructor forwards unchanged to the base view; they differ only in which parent row type
''' they accept.
''' </summary>
Public Class BV_VARFLDIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_VARFLDIDBERView

    ''' <summary>
    ''' Unparented view over a whole table, the one CreateView returns when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VARFLDIDBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Creates the row view for an inner row; the DirectCast fails with InvalidCastException unless
    ''' the row is a BV_VARFLDIDBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_VARFLDIDBERRowView(Me, DirectCast(innerRow, BV_VARFLDIDBERTable.BV_VARFLDIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_VARFLDIDBERRowView)
        End Get
    End Property

    Public Class BV_VARFLDIDBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_VARFLDIDBERView.BV_VARFLDIDBERTable

        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The new table gets copies of Expressions and ExtendedProperties; rows are not copied,
        ''' and it is built through the parameterless constructor, so it has no parent table.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim t As ModelTable = New BV_VARFLDIDBERTable
            Me.Expressions.CopyTo(t.Expressions)
            Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
            Return t
        End Function

        ''' <summary>
        ''' Just one child table; it receives this table, and the reference is not kept.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim VARFLDIDBERTable As VARFLDIDBERTable = New VARFLDIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' For example, a P5AKTERow parent skips the row-view test, matches the second test and
        ''' gets the constructor taking that row and parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' default
            If (parentRow Is Nothing) Then Return New BV_VARFLDIDBERView(Me)

            ' parentRow maybe the normal table or an data template! (RelationResolveDouble)!
            If (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then Return New BV_VARFLDIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            If (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then Return New BV_VARFLDIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

            If (TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERRowView) Then Return New BV_VARFLDIDBERView(DirectCast(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERRowView), parentRelation)
            If (TypeOf parentRow Is BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow) Then Return New BV_VARFLDIDBERView(DirectCast(parentRow, BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow), parentRelation)

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Returns the result of InitRow on a new row bound to this table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_VARFLDIDBERRow(Me))
        End Function


        ''' <summary>
        ''' Must stay the type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_VARFLDIDBERRow)
            End Get
        End Property

        Public Class BV_VARFLDIDBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow

            Public Sub New(ByVal table As BV_VARFLDIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    Public Class BV_VARFLDIDBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_VARFLDIDBERView.BV_VARFLDIDBERRowView
        Public Sub New(ByVal container As BV_VARFLDIDBERView, ByVal innerRow As BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class
End Namespace
