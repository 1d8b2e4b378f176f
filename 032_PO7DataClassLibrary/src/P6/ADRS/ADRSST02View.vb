' Ties the ADRSST02 records, a child of the ADRS address table, into the model layer by deriving
' from the generated base types. CreateView on the table turns a parent row, or none, into an
' ADRSST02View. That view wraps raw rows as ADRSST02RowView objects. Unlike ADRSST01 and ADRSST03,
' this table does not override CreateChildTables, so child-table setup is whatever the base class
' does.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class ADRSST02View
        Inherits BaseTypes.P6.ADRS.ADRSST02View

#Region "Constructors"

        ''' <summary>
        ''' Root view over the table alone, chosen by CreateView when no parent row is given.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The remaining overloads attach the view beneath an address row or an ADRSST02 row, in
        ''' row-view or raw-row form, through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSST02Table.ADRSST02Row, ByVal relation As ModelRelation)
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
        ''' Each raw row becomes an ADRSST02RowView; the DirectCast fails with InvalidCastException
        ''' for a row of another type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST02RowView(Me, DirectCast(innerRow, ADRSST02Table.ADRSST02Row))
        End Function

        ''' <summary>
        ''' Reports the row view type; the nested table reports the raw ADRSST02Row type instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST02RowView)
            End Get
        End Property

#End Region

#Region "ADRSST02Table"

        Public Class ADRSST02Table
            Inherits BaseTypes.P6.ADRS.ADRSST02View.ADRSST02Table

#Region "Constructors"

            ''' <summary>
            ''' Only reachable from Clone and derived types; gives an empty table that InitClone
            ''' receives.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Methods"

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New ADRSST02Table())
            End Function

            ''' <summary>
            ''' The first matching type test decides which constructor runs. A missing parent row
            ''' gives a root view without the relation, and an unrecognised row type is left to the
            ''' base CreateView. Example: a raw ADRSView.ADRSTable.ADRSRow parent uses the raw-row
            ''' overload with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New ADRSST02View(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New ADRSST02View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New ADRSST02View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST02RowView Then
                    Return New ADRSST02View(DirectCast(parentRow, ADRSST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST02Row Then
                    Return New ADRSST02View(DirectCast(parentRow, ADRSST02Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' New rows belong to this table and go through InitRow before the caller sees them.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSST02Row)
                End Get
            End Property

#End Region

#Region "ADRSST02Row"

            Public Class ADRSST02Row
                Inherits BaseTypes.P6.ADRS.ADRSST02View.ADRSST02Table.ADRSST02Row

#Region "Constructors"

                Public Sub New(ByVal table As ADRSST02Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "ADRSST02RowView"

        Public Class ADRSST02RowView
            Inherits BaseTypes.P6.ADRS.ADRSST02View.ADRSST02RowView

#Region "Constructors"

            ''' <summary>
            ''' Binds one ADRSST02 row to its ADRSST02View container; created by the view's NewRow.
            ''' </summary>
            Public Sub New(ByVal container As ADRSST02View, ByVal innerRow As ADRSST02Table.ADRSST02Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

    End Class
End Namespace
