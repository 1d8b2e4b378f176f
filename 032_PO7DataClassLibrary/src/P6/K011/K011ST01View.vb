Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.Logging

Namespace P6.K011

    ''' <summary>
    ''' Child view of K011. It can open under a K011 row or under another K011ST01 row, in row-view
    ''' or table-row form.
    ''' </summary>
    Public Class K011ST01View
        Inherits BaseTypes.P6.K011.K011ST01View


#Region "Constructors"

        ''' <summary>
        ''' Creates a new instance associated with existing data table
        ''' </summary>
        ''' <param name="mt">The data table.</param>
        Public Sub New(ByVal mt As K011ST01Table)
            ' Unfiltered view over the given table. CreateView takes this path when the parent row
            ' is null.
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011View.K011RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011View.K011Table.K011Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011ST01View.K011ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates child view, connects relation, and initializes view data by parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As K011ST01View.K011ST01Table.K011ST01Row, ByVal relation As ModelRelation)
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
            ' DirectCast throws InvalidCastException unless innerRow is a K011ST01Row from
            ' K011ST01Table.NewRow.
            Return New K011ST01RowView(Me, DirectCast(innerRow, K011ST01View.K011ST01Table.K011ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Must name the type NewRow returns.
                Return GetType(K011ST01RowView)
            End Get
        End Property

#End Region

#Region "Embedded classes"

        Public Class K011ST01Table
            Inherits BaseTypes.P6.K011.K011ST01View.K011ST01Table

            ''' <summary>
            ''' Protected so that only Clone can create a table without a parent K011Table.
            ''' </summary>
            Protected Sub New()
                'not allowed
            End Sub

            ''' <summary>
            ''' A K011ST01 table exists only beneath a K011Table. There is no constructor that takes
            ''' a document.
            ''' </summary>
            Public Sub New(ByVal parentTable As K011View.K011Table)
                MyBase.New(parentTable)
            End Sub


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K011ST01Table.K011ST01Row)
                End Get
            End Property

            Public Overrides Function NewRow() As ModelRowBase
                ' The row is owned by this table and goes through InitRow before it is returned.
                Return Me.InitRow(New K011ST01Table.K011ST01Row(Me))
            End Function

            ''' <summary>
            ''' Clones table wothout data (structure only)
            ''' </summary>
            ''' <returns>Cloned table without data</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Structure-only copy. The new table has no parent and no rows, and InitClone
                ' copies the structure onto it.
                Return MyBase.InitClone(New K011ST01Table())

            End Function

            ''' <summary>
            ''' Chooses the constructor by the runtime type of parentRow. Null yields an unfiltered
            ''' view over this table, and types not listed go to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New K011ST01View(Me)
                ElseIf TypeOf parentRow Is K011View.K011RowView Then
                    Return New K011ST01View(DirectCast(parentRow, K011View.K011RowView), parentRelation)
                ElseIf TypeOf parentRow Is K011View.K011Table.K011Row Then
                    Return New K011ST01View(DirectCast(parentRow, K011View.K011Table.K011Row), parentRelation)
                ElseIf TypeOf parentRow Is K011ST01View.K011ST01RowView Then
                    Return New K011ST01View(DirectCast(parentRow, K011ST01View.K011ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is K011ST01View.K011ST01Table.K011ST01Row Then
                    Return New K011ST01View(DirectCast(parentRow, K011ST01View.K011ST01Table.K011ST01Row), parentRelation)
                Else
                    ' Fallback for any parent type not tested above, so a new parent type needs a
                    ' branch before this line.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If


            End Function

            ''' <summary>
            ''' Method to create all the views of underlying view
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Two child tables are created, both from base-type classes and both with this
                ' table as their parent.
                Dim DAT_I As New BaseTypes.P6.K011.K011ST01View.VST1Table(Me)
                Dim DAT_J As New BaseTypes.P6.K011.K011ST01View.VST2Table(Me)


            End Sub

            Public Class K011ST01Row
                Inherits BaseTypes.P6.K011.K011ST01View.K011ST01Table.K011ST01Row

                Public Sub New(ByVal table As K011ST01Table)
                    MyBase.New(table)
                End Sub


            End Class
        End Class

        ''' <summary>
        ''' Represents an instance of a row that is used in GUI.
        ''' </summary>
        Public Class K011ST01RowView
            Inherits BaseTypes.P6.K011.K011ST01View.K011ST01RowView

            ''' <summary>
            ''' Creates a view row instance.
            ''' </summary>
            ''' <param name="container">The associated view.</param>
            ''' <param name="innerRow">The underlying data row.</param>
            Public Sub New(ByVal container As K011ST01View, ByVal innerRow As K011ST01View.K011ST01Table.K011ST01Row)
                MyBase.New(container, innerRow)
            End Sub


        End Class

#End Region

    End Class

End Namespace
