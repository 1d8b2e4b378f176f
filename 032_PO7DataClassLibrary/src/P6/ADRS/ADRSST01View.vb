' Ties the ADRSST01 records, a child table of the ADRS address table, into the model layer by
' specialising the generated base types. The table turns a parent row into a view through
' CreateView. The view wraps each table row in an ADRSST01RowView through NewRow, and the table
' makes its own raw rows through NewRow and InitRow. Normal use passes the parent ADRSTable, while
' Clone uses the protected parameterless constructor. CreateChildTables attaches the nested ID
' table.
Imports ObroFen.Data

Namespace P6.ADRS
    Public Class ADRSST01View
        Inherits BaseTypes.P6.ADRS.ADRSST01View

#Region "Constructors"

        ''' <summary>
        ''' Root view over the whole table, with no parent row or relation; CreateView picks this
        ''' overload when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This and the next three overloads open a view under either an address row or an ADRSST01
        ''' row, given as a row view or a raw row, together with the relation that links them.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSST01Table.ADRSST01Row, ByVal relation As ModelRelation)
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
        ''' Wraps one raw row for display; DirectCast throws InvalidCastException if the base passes
        ''' a row that is not an ADRSST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST01RowView(Me, DirectCast(innerRow, ADRSST01Table.ADRSST01Row))
        End Function

        ''' <summary>
        ''' The view reports the row view type, while the table's RowType below reports the raw row
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSST01RowView)
            End Get
        End Property

#End Region

#Region "ADRSST01Table"

        Public Class ADRSST01Table
            Inherits BaseTypes.P6.ADRS.ADRSST01View.ADRSST01Table

#Region "Constructors"

            ''' <summary>
            ''' Protected, so that Clone can create an unattached table and hand it to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "Methods"

            Public Overrides Function Clone() As ModelTable
                Return InitClone(New ADRSST01Table())
            End Function

            ''' <summary>
            ''' Builds the nested ID table with this table as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim ID = New BaseTypes.P6.ADRS.ADRSST01View.IDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the constructor that matches the runtime type of parentRow, so the parent
            ''' keeps its exact type. Nothing yields a root view and ignores parentRelation, and any
            ''' unmatched type falls through to the base implementation. Example: an
            ''' ADRSView.ADRSRowView parent opens the view under that address row view with the
            ''' given relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New ADRSST01View(Me)
                ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New ADRSST01View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New ADRSST01View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST01RowView Then
                    Return New ADRSST01View(DirectCast(parentRow, ADRSST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is ADRSST01Row Then
                    Return New ADRSST01View(DirectCast(parentRow, ADRSST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a row owned by this table and passes it through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ADRSST01Row)
                End Get
            End Property

#End Region

#Region "ADRSST01Row"

            Public Class ADRSST01Row
                Inherits BaseTypes.P6.ADRS.ADRSST01View.ADRSST01Table.ADRSST01Row

#Region "Constructors"

                Public Sub New(ByVal table As ADRSST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region "ADRSST01RowView"

        Public Class ADRSST01RowView
            Inherits BaseTypes.P6.ADRS.ADRSST01View.ADRSST01RowView

#Region "Constructors"

            ''' <summary>
            ''' Pairs an ADRSST01View container with one table row; the view's NewRow is where these
            ''' are built.
            ''' </summary>
            Public Sub New(ByVal container As ADRSST01View, ByVal innerRow As ADRSST01Table.ADRSST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region
    End Class
End Namespace
