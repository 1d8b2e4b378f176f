Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Logging

Namespace P6.K010

    ''' <summary>
    ''' Main view of a K010 document. Unlike the child views, it can be built directly from a
    ''' document.
    ''' </summary>
    Public Class K010View
        Inherits BaseTypes.P6.K010.K010View


#Region "Constructors"

        ''' <summary>
        ''' Creates a new instance and creates an underlying data table.
        ''' </summary>
        ''' <param name="document">Parent document.</param>
        Public Sub New(ByVal document As K010Document)
            ' Every view made this way gets its own new K010Table. Use the table constructor to
            ' share an existing table.
            Me.New(New K010Table(document))
        End Sub

        ''' <summary>
        ''' Creates a new instance associated with existing data table
        ''' </summary>
        ''' <param name="mt">The data table.</param>
        Public Sub New(ByVal mt As K010Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K010RowView, ByVal relation As ModelRelation)
            ' Used for child views opened under a K010 row view or a K010 table row.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K010View.K010Table.K010Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region "ModelView implementation"

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Creates a row view using a given inner row instance and returns it.
        ''' </summary>
        ''' <param name="innerRow">The inner row instance.</param>
        ''' <returns>A row view instance.</returns>
        Protected Overrides Overloads Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a K010Row.
            Return New K010RowView(Me, DirectCast(innerRow, K010View.K010Table.K010Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must match the type NewRow returns.
                Return GetType(K010RowView)
            End Get
        End Property

#End Region

#Region "Embedded classes"

        Public Class K010Table
            Inherits BaseTypes.P6.K010.K010View.K010Table

            ''' <summary>
            ''' Protected so that only Clone can construct a table without a document.
            ''' </summary>
            Protected Sub New()
                'not allowed
            End Sub

            Public Sub New(ByVal document As K010Document)
                MyBase.New(document)
            End Sub


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K010Table.K010Row)
                End Get
            End Property

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New K010Table.K010Row(Me))
            End Function

            ''' <summary>
            ''' Clones table wothout data (structure only)
            ''' </summary>
            ''' <returns>Cloned table without data</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Structure-only copy. The new table has no document and no rows, and InitClone
                ' copies the structure onto it.
                Return MyBase.InitClone(New K010Table())

            End Function

            ''' <summary>
            ''' Both arguments are ignored. The result is always an unfiltered view over this table,
            ''' even when a parent row is passed.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                Return New K010View(Me)


            End Function

            ''' <summary>
            ''' Method to create all the views of underlying view
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Three child tables are created, each given this table as its parent. The first
                ' uses the base-type table class directly, and the other two use the table classes
                ' of their own views.
                Dim DAT_I As New BaseTypes.P6.K010.K010View.SPRSLK009Table(Me)
                Dim DAT_J As New BaseTypes.P6.K010.K010View.USERDATAENIDBERTable(Me)
                Dim DAT_K As New BaseTypes.P6.K010.K010View.USERDATZUIDBERTable(Me)


            End Sub

            Public Class K010Row
                Inherits BaseTypes.P6.K010.K010View.K010Table.K010Row

                Public Sub New(ByVal table As K010Table)
                    MyBase.New(table)
                End Sub


            End Class
        End Class

        ''' <summary>
        ''' Represents an instance of a row that is used in GUI.
        ''' </summary>
        Public Class K010RowView
            Inherits BaseTypes.P6.K010.K010View.K010RowView

            ''' <summary>
            ''' Creates a view row instance.
            ''' </summary>
            ''' <param name="container">The associated view.</param>
            ''' <param name="innerRow">The underlying data row.</param>
            Public Sub New(ByVal container As K010View, ByVal innerRow As K010View.K010Table.K010Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class

#End Region

    End Class

End Namespace
