' Ties the ADRSST03 records, a child of the ADRS address table, into the model layer on top of the
' generated base types. The table builds views for a parent row through CreateView and raw rows
' through NewRow and InitRow. The view's NewRow wraps those raw rows as ADRSST03RowView objects
' for display. CreateChildTables gives this table three nested tables of its own: ID_ADRS, ID_LAND
' and ID_VGAR.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class ADRSST03View
        Inherits BaseTypes.P6.ADRS.ADRSST03View

#Region "Constructors"

        ''' <summary>
        ''' Root view over the table with no parent, used by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST03Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These parent-row overloads nest the view under an address row or an ADRSST03 row, each
        ''' accepted as a row view or a raw row, with the relation that joins them.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSST03RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSST03Table.ADRSST03Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "Properties"

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Converts a raw row into its row view; DirectCast throws InvalidCastException unless the
        ''' row is an ADRSST03Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST03RowView(Me, DirectCast(innerRow, ADRSST03Table.ADRSST03Row))
        End Function

        ''' <summary>
        ''' Row view type for the view; the table's own RowType gives the raw row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST03RowView)
            End Get
        End Property

#End Region

#Region "ADRSST03Table"

        Public Class ADRSST03Table
            Inherits BaseTypes.P6.ADRS.ADRSST03View.ADRSST03Table

#Region "Constructors"

            ''' <summary>
            ''' Protected so that Clone alone, or a derived type, makes a table without a parent
            ''' before InitClone gets it.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Methods"

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New ADRSST03Table())
            End Function

            ''' <summary>
            ''' Builds the three nested tables with this table as their parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim ID_ADRS = New BaseTypes.P6.ADRS.ADRSST03View.ID_ADRSTable(Me)
                Dim ID_LAND = New BaseTypes.P6.ADRS.ADRSST03View.ID_LANDTable(Me)
                Dim ID_VGAR = New BaseTypes.P6.ADRS.ADRSST03View.ID_VGARTable(Me)
            End Sub

            ''' <summary>
            ''' The runtime type of parentRow selects the constructor, so each parent reaches the
            ''' overload for its exact type. Nothing gives a root view and drops parentRelation, and
            ''' other types go to the base CreateView. Example: an ADRSST03RowView parent opens a
            ''' view nested under that row view.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New ADRSST03View(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New ADRSST03View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New ADRSST03View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST03RowView Then
                    Return New ADRSST03View(DirectCast(parentRow, ADRSST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST03Row Then
                    Return New ADRSST03View(DirectCast(parentRow, ADRSST03Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Builds a row owned by this table and runs it through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSST03Row)
                End Get
            End Property

#End Region

#Region "ADRSST03Row"

            Public Class ADRSST03Row
                Inherits BaseTypes.P6.ADRS.ADRSST03View.ADRSST03Table.ADRSST03Row

#Region "Constructors"

                Public Sub New(ByVal table As ADRSST03Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "ADRSST03RowView"

        Public Class ADRSST03RowView
            Inherits BaseTypes.P6.ADRS.ADRSST03View.ADRSST03RowView

#Region "Constructors"

            ''' <summary>
            ''' Joins an ADRSST03View container with one raw row; the view's NewRow is the place
            ''' that builds these.
            ''' </summary>
            Public Sub New(ByVal container As ADRSST03View, ByVal innerRow As ADRSST03Table.ADRSST03Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

    End Class
End Namespace
