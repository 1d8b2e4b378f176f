' Typed view, table, row and row-view classes for the SEKTIONBER data under the K000 table.
' K000Table.CreateChildTables constructs the SEKTIONBERTable and passes itself as parent table.
' The table creates rows in NewRow and views in CreateView, where the runtime type of the parent
' row decides which view constructor runs. The view wraps each inner SEKTIONBERRow in a
' SEKTIONBERRowView, and the RowType properties of table and view must stay in step with the
' classes those factories produce.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Namespace P6.K000
#Region "Entities"

Public Class SEKTIONBERView
    Inherits BaseTypes.P6.K000.SEKTIONBERView

    ''' <summary>
    ''' View over the complete table; CreateView returns this kind when it gets no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As SEKTIONBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The following four constructors take a K000 row or a SEKTIONBER row, each as a row view or
    ''' as a raw row, plus the relation, so each parent type that CreateView tests for has a
    ''' matching constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTIONBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTIONBERTable.SEKTIONBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#Region "Table"
    Public Class SEKTIONBERTable
        Inherits BaseTypes.P6.K000.SEKTIONBERView.SEKTIONBERTable

        ''' <summary>
        ''' Clone uses this form so the copy has no parent table when InitClone fills it.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Called from K000Table.CreateChildTables with that table as parent.
        ''' </summary>
        Public Sub New(parentTable As K000View.K000Table)
            MyBase.New(parentTable)
        End Sub

#Region "ModelTable Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New SEKTIONBERTable())
        End Function

        ''' <summary>
        ''' Example: passing a K000RowView takes the second branch and returns a view bound to that
        ''' K000 row through parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A missing parent row yields a view of the whole table and leaves parentRelation
            ' unused.
            If parentRow Is Nothing Then
                Return New SEKTIONBERView(Me)
            ElseIf TypeOf (parentRow) Is K000View.K000RowView Then
                Return New SEKTIONBERView(DirectCast(parentRow, K000View.K000RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is K000View.K000Table.K000Row Then
                Return New SEKTIONBERView(DirectCast(parentRow, K000View.K000Table.K000Row), parentRelation)
            ElseIf TypeOf (parentRow) Is SEKTIONBERRowView Then
                Return New SEKTIONBERView(DirectCast(parentRow, SEKTIONBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is SEKTIONBERTable.SEKTIONBERRow Then
                Return New SEKTIONBERView(DirectCast(parentRow, SEKTIONBERTable.SEKTIONBERRow), parentRelation)
            End If

            ' Other row types fall through to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must name the class NewRow instantiates.
                Return GetType(SEKTIONBERRow)
            End Get
        End Property

#End Region

        Public Class SEKTIONBERRow
            Inherits BaseTypes.P6.K000.SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow

            Public Sub New(table As SEKTIONBERTable)
                MyBase.New(table)
            End Sub
#Region "ModelRow overrides"

#End Region


        End Class

        Public Overrides Function NewRow() As ModelRowBase
            ' The row gets this table as owner and is passed through InitRow, whose return value
            ' is the result.
            Return InitRow(New SEKTIONBERRow(Me))
        End Function
    End Class
#End Region

#Region "RowView"

    Public Class SEKTIONBERRowView
        Inherits BaseTypes.P6.K000.SEKTIONBERView.SEKTIONBERRowView

        Public Sub New(container As SEKTIONBERView, innerRow As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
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
        ' DirectCast raises InvalidCastException for rows from any other table type, so only
        ' SEKTIONBERRow instances can be wrapped.
        Return New SEKTIONBERRowView(Me, DirectCast(innerRow, SEKTIONBERTable.SEKTIONBERRow))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Agrees with the row-view class created in NewRow.
            Return GetType(SEKTIONBERRowView)
        End Get
    End Property

#End Region

End Class
#End Region

End Namespace
