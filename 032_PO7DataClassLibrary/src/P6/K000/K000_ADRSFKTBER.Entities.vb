' Typed view, table, row and row-view classes for the ADRSFKTBER data held under the K000 table.
' K000Table.CreateChildTables builds the ADRSFKTBERTable with itself as parent table. From there
' the table makes rows through NewRow and views through CreateView, which picks a view constructor
' by the runtime type of the parent row. The view wraps each inner ADRSFKTBERRow in an
' ADRSFKTBERRowView, so the RowType of table and view must match the classes their factories
' create.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Namespace P6.K000
#Region "Entities"

Public Class ADRSFKTBERView
    Inherits BaseTypes.P6.K000.ADRSFKTBERView

    ''' <summary>
    ''' Builds an unfiltered view over the whole table; CreateView uses it when no parent row is
    ''' given.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSFKTBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The next four constructors accept a K000 row or a row of this table, each as a raw row or as
    ''' a row view, so CreateView can hand over every parent type it recognises together with the
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSFKTBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSFKTBERTable.ADRSFKTBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#Region "Table"
    Public Class ADRSFKTBERTable
        Inherits BaseTypes.P6.K000.ADRSFKTBERView.ADRSFKTBERTable

        ''' <summary>
        ''' Clone calls this parameterless form, so the copy starts without a parent table before
        ''' InitClone fills it.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' K000Table.CreateChildTables calls this with itself as the parent table.
        ''' </summary>
        Public Sub New(parentTable As K000View.K000Table)
            MyBase.New(parentTable)
        End Sub

#Region "ModelTable Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ADRSFKTBERTable())
        End Function

        ''' <summary>
        ''' Example: a K000Row passed as parentRow fails the first two tests, takes the third branch
        ''' and yields a view tied to that row through parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Without a parent row the view covers the whole table and parentRelation is not used.
            If parentRow Is Nothing Then
                Return New ADRSFKTBERView(Me)
            ElseIf TypeOf (parentRow) Is K000View.K000RowView Then
                Return New ADRSFKTBERView(DirectCast(parentRow, K000View.K000RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is K000View.K000Table.K000Row Then
                Return New ADRSFKTBERView(DirectCast(parentRow, K000View.K000Table.K000Row), parentRelation)
            ElseIf TypeOf (parentRow) Is ADRSFKTBERRowView Then
                Return New ADRSFKTBERView(DirectCast(parentRow, ADRSFKTBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is ADRSFKTBERTable.ADRSFKTBERRow Then
                Return New ADRSFKTBERView(DirectCast(parentRow, ADRSFKTBERTable.ADRSFKTBERRow), parentRelation)
            End If

            ' Any other row type is left to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must name the class that NewRow creates.
                Return GetType(ADRSFKTBERRow)
            End Get
        End Property

#End Region

        Public Class ADRSFKTBERRow
            Inherits BaseTypes.P6.K000.ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow

            Public Sub New(table As ADRSFKTBERTable)
                MyBase.New(table)
            End Sub
#Region "ModelRow overrides"

#End Region


        End Class

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is built with this table as its owner and handed to InitRow, whose
            ' result is returned.
            Return InitRow(New ADRSFKTBERRow(Me))
        End Function
    End Class
#End Region

#Region "RowView"

    Public Class ADRSFKTBERRowView
        Inherits BaseTypes.P6.K000.ADRSFKTBERView.ADRSFKTBERRowView

        Public Sub New(container As ADRSFKTBERView, innerRow As ADRSFKTBERView.ADRSFKTBERTable.ADRSFKTBERRow)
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
        ' DirectCast throws InvalidCastException when innerRow comes from another table type, so
        ' only ADRSFKTBERRow instances can be wrapped here.
        Return New ADRSFKTBERRowView(Me, DirectCast(innerRow, ADRSFKTBERTable.ADRSFKTBERRow))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Matches the row-view class created by NewRow above.
            Return GetType(ADRSFKTBERRowView)
        End Get
    End Property

#End Region

End Class
#End Region

End Namespace
