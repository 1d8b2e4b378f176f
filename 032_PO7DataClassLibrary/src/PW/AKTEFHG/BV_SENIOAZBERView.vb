' Binds the BV_SENIOAZBER view, table, row and row-view classes to their BaseTypes counterparts,
' overriding only the spots where a concrete type is chosen. The table creates eight child tables,
' makes rows through InitRow, and returns a view whose constructor matches the parent row's
' runtime type. The view turns each inner table row into a BV_SENIOAZBERRowView.
Imports ObroFen.Data

Namespace PW.AKTEFHG
Public Class BV_SENIOAZBERView
    Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView

    Public Sub New(ByVal mt As BV_SENIOAZBERTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-referencing case: the parent is a row view of this same type, which CreateView passes
    ''' through together with its relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_SENIOAZBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Pairs the inner table row with this view as its container; an inner row of another type
    ''' makes DirectCast throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BV_SENIOAZBERRowView(Me, DirectCast(innerRow, BV_SENIOAZBERTable.BV_SENIOAZBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, matching what NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_SENIOAZBERRowView)
        End Get
    End Property

    Public Class BV_SENIOAZBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView.BV_SENIOAZBERTable

        ''' <summary>
        ''' Lets Clone build a table without supplying a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Carries Expressions and ExtendedProperties over into a new table; data rows and the
        ''' parent table are not part of the copy.
        ''' </summary>
        Public Overrides Function Clone() As ModelTable
            Dim t As ModelTable = New BV_SENIOAZBERTable
            Me.Expressions.CopyTo(t.Expressions)
            Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
            Return t
        End Function

        ''' <summary>
        ''' Constructs eight child tables, each given this table; the locals are dropped at once, so
        ''' any registration with this table must come from their constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim SENIOAZBERTable As SENIOAZBERTable = New SENIOAZBERTable(Me)
            Dim SENIODTBERTable As SENIODTBERTable = New SENIODTBERTable(Me)
            Dim SENIOLDBERTable As SENIOLDBERTable = New SENIOLDBERTable(Me)
            Dim SENIOTEILBERTable As SENIOTEILBERTable = New SENIOTEILBERTable(Me)
            Dim SENIOAUSWOBERTable As SENIOAUSWOBERTable = New SENIOAUSWOBERTable(Me)
            Dim SENIOANMDTBERTable As SENIOANMDTBERTable = New SENIOANMDTBERTable(Me)
            Dim SENIOANMAZBERTable As SENIOANMAZBERTable = New SENIOANMAZBERTable(Me)
            Dim SENIOPRIDTBERTable As SENIOPRIDTBERTable = New SENIOPRIDTBERTable(Me)
        End Sub

        ''' <summary>
        ''' Checks parent-row types in order: first the two P5AKTE forms, then the two forms of this
        ''' table's own row. A plain BV_SENIOAZBERRow parent, for instance, matches only the last
        ''' test and gets a view built from that row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            ' default
            If (parentRow Is Nothing) Then Return New BV_SENIOAZBERView(Me)

            ' parentRow maybe the normal table or an data template! (RelationResolveDouble)!
            If (TypeOf parentRow Is P5AKTEView.P5AKTERowView) Then Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            If (TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow) Then Return New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

            If (TypeOf parentRow Is BV_SENIOAZBERView.BV_SENIOAZBERRowView) Then Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERView.BV_SENIOAZBERRowView), parentRelation)
            If (TypeOf parentRow Is BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow) Then Return New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow), parentRelation)

            ' Unmatched parent row types are handed to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_SENIOAZBERRow(Me))
        End Function


        ''' <summary>
        ''' Names the row type NewRow creates; keep the two in step.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_SENIOAZBERRow)
            End Get
        End Property

        Public Class BV_SENIOAZBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow

            Public Sub New(ByVal table As BV_SENIOAZBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class
    ''' <summary>
    ''' Row view tied to a BV_SENIOAZBERView container and one BV_SENIOAZBERRow; all behaviour comes
    ''' from the base row view.
    ''' </summary>
    Public Class BV_SENIOAZBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_SENIOAZBERView.BV_SENIOAZBERRowView
        Public Sub New(ByVal container As BV_SENIOAZBERView, ByVal innerRow As BV_SENIOAZBERTable.BV_SENIOAZBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class
End Namespace
