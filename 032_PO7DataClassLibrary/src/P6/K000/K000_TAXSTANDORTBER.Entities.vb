' Typed view, table, row and row-view classes for the TAXSTANDORTBER data under the K000 table.
' The TAXSTANDORTBERTable is created by K000Table.CreateChildTables, which hands itself over as
' parent table. From there the table builds rows through NewRow and views through CreateView,
' selecting the view constructor from the runtime type of the parent row. The view wraps inner
' TAXSTANDORTBERRow objects in TAXSTANDORTBERRowView objects, so each RowType property must match
' the class its factory creates.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Localization
Imports ObroFen.ComponentModel.Localization.Providers
Imports System
Namespace P6.K000
#Region "Entities"

Public Class TAXSTANDORTBERView
    Inherits BaseTypes.P6.K000.TAXSTANDORTBERView

    ''' <summary>
    ''' Unfiltered view over the whole table, which CreateView builds when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As TAXSTANDORTBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' These four constructors cover a K000 parent row and a TAXSTANDORTBER row, each in raw and
    ''' row-view form, matching the types CreateView tests one after another.
    ''' </summary>
    Public Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TAXSTANDORTBERRowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As TAXSTANDORTBERTable.TAXSTANDORTBERRow, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

#Region "Table"
    Public Class TAXSTANDORTBERTable
        Inherits BaseTypes.P6.K000.TAXSTANDORTBERView.TAXSTANDORTBERTable

        ''' <summary>
        ''' Clone creates its copy through this constructor, without a parent table, and InitClone
        ''' then fills it.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' K000Table.CreateChildTables calls this with itself as parent table.
        ''' </summary>
        Public Sub New(parentTable As K000View.K000Table)
            MyBase.New(parentTable)
        End Sub

#Region "ModelTable Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New TAXSTANDORTBERTable())
        End Function

        ''' <summary>
        ''' Example: a TAXSTANDORTBERRow as parentRow fails the first four tests and reaches the
        ''' last branch, giving a view bound to that row by parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the result is a view over all rows and parentRelation is not
            ' consulted.
            If parentRow Is Nothing Then
                Return New TAXSTANDORTBERView(Me)
            ElseIf TypeOf (parentRow) Is K000View.K000RowView Then
                Return New TAXSTANDORTBERView(DirectCast(parentRow, K000View.K000RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is K000View.K000Table.K000Row Then
                Return New TAXSTANDORTBERView(DirectCast(parentRow, K000View.K000Table.K000Row), parentRelation)
            ElseIf TypeOf (parentRow) Is TAXSTANDORTBERRowView Then
                Return New TAXSTANDORTBERView(DirectCast(parentRow, TAXSTANDORTBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is TAXSTANDORTBERTable.TAXSTANDORTBERRow Then
                Return New TAXSTANDORTBERView(DirectCast(parentRow, TAXSTANDORTBERTable.TAXSTANDORTBERRow), parentRelation)
            End If

            ' Any row type not tested above is handled by the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Typ der <c>ModelRow</c>-Instanzen
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Has to name the class created by NewRow.
                Return GetType(TAXSTANDORTBERRow)
            End Get
        End Property

#End Region

        Public Class TAXSTANDORTBERRow
            Inherits BaseTypes.P6.K000.TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow

            Public Sub New(table As TAXSTANDORTBERTable)
                MyBase.New(table)
            End Sub
#Region "ModelRow overrides"

#End Region


        End Class

        Public Overrides Function NewRow() As ModelRowBase
            ' The new row is tied to this table as its owner and passed to InitRow, whose result
            ' is returned.
            Return InitRow(New TAXSTANDORTBERRow(Me))
        End Function
    End Class
#End Region

#Region "RowView"

    Public Class TAXSTANDORTBERRowView
        Inherits BaseTypes.P6.K000.TAXSTANDORTBERView.TAXSTANDORTBERRowView

        Public Sub New(container As TAXSTANDORTBERView, innerRow As TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow)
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
        ' DirectCast throws InvalidCastException when innerRow belongs to another table type, so
        ' only TAXSTANDORTBERRow instances can be wrapped here.
        Return New TAXSTANDORTBERRowView(Me, DirectCast(innerRow, TAXSTANDORTBERTable.TAXSTANDORTBERRow))
    End Function


    ''' <summary>
    ''' Typ der <c>ModelRowView</c>-Instanzen
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Matches the row-view class built by NewRow.
            Return GetType(TAXSTANDORTBERRowView)
        End Get
    End Property

#End Region

End Class
#End Region

End Namespace
