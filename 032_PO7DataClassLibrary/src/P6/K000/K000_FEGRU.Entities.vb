' Typed view, table, row and row-view classes for the FEGRU data attached to the K000 table. The
' FEGRUTable is built by K000Table.CreateChildTables with that table as parent. The table then
' serves as the factory for rows through NewRow and for views through CreateView, which chooses a
' constructor from the runtime type of the parent row. Each view turns inner FEGRURow objects into
' FEGRURowView objects, and both RowType properties have to name exactly the classes those
' factories return.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Namespace P6.K000
#Region "Entities"

Public Class FEGRUView
    Inherits BaseTypes.P6.K000.FEGRUView

    ''' <summary>
    ''' Unfiltered view over a whole FEGRUTable, used by CreateView when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Four parent-row constructors follow: K000 row view, K000 row, FEGRU row view and FEGRU row,
    ''' each paired with the relation CreateView passes in.
    ''' </summary>
    Public Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#Region "Table"
    Public Class FEGRUTable
        Inherits BaseTypes.P6.K000.FEGRUView.FEGRUTable

        ''' <summary>
        ''' Reached from Clone, which needs an instance without a parent table before InitClone
        ''' copies into it.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' K000Table.CreateChildTables passes itself here as the parent.
        ''' </summary>
        Public Sub New(parentTable As K000View.K000Table)
            MyBase.New(parentTable)
        End Sub

#Region "ModelTable Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FEGRUTable())
        End Function

        ''' <summary>
        ''' Example: a FEGRURowView as parentRow skips the first three tests and ends in the fourth
        ''' branch, giving a view related to that row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' No parent row means a view over every row of the table; the relation is not used
            ' then.
            If parentRow Is Nothing Then
                Return New FEGRUView(Me)
            ElseIf TypeOf (parentRow) Is K000View.K000RowView Then
                Return New FEGRUView(DirectCast(parentRow, K000View.K000RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is K000View.K000Table.K000Row Then
                Return New FEGRUView(DirectCast(parentRow, K000View.K000Table.K000Row), parentRelation)
            ElseIf TypeOf (parentRow) Is FEGRURowView Then
                Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
            ElseIf TypeOf (parentRow) Is FEGRUTable.FEGRURow Then
                Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
            End If

            ' Row types not listed above go to the base class implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Has to agree with the row class created by NewRow.
                Return GetType(FEGRURow)
            End Get
        End Property

#End Region

        Public Class FEGRURow
            Inherits BaseTypes.P6.K000.FEGRUView.FEGRUTable.FEGRURow

            Public Sub New(table As FEGRUTable)
                MyBase.New(table)
            End Sub
#Region "ModelRow overrides"

#End Region


        End Class

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is created with this table as owner and passed to InitRow; InitRow's result
            ' is what callers get.
            Return InitRow(New FEGRURow(Me))
        End Function
    End Class
#End Region

#Region "RowView"

    Public Class FEGRURowView
        Inherits BaseTypes.P6.K000.FEGRUView.FEGRURowView

        Public Sub New(container As FEGRUView, innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
        End Sub


    End Class

#End Region

#Region "ModelView Overrides"

    ''' <summary>
    ''' Mit IsGUICompatible wird dem <c>GUIModelView</c> angezeigt,
    ''' ob die View für grafische Oberflächen geeignet ist.
    ''' Nur dann werden Elemente gebunden.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property


    ''' <summary>
    ''' Factory zur Erzeugung des typisierte <c>RowView</c>-Objekts 
    ''' </summary>
    ''' <remarks>
    ''' Diese Methode muß in jeder Klasse überschrieben werden
    ''' </remarks>
    ''' <exceptions cref="ArgumentNullException"><c>innerRow</c> ist Nothing</exceptions>
    ''' <exceptions cref="ArgumentException">Fehler in der Domain</exceptions>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' If innerRow is not a FEGRURow, DirectCast throws InvalidCastException.
        Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUTable.FEGRURow))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Matches the row-view class that NewRow builds.
            Return GetType(FEGRURowView)
        End Get
    End Property

#End Region

End Class
#End Region

End Namespace
