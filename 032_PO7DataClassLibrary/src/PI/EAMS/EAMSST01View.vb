Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Static
Imports ObroFen.Data.Specialized.Static

Namespace PI.EAMS

    ''' <summary>
    ''' Typed view over EAMSST01Table. Its parent can be an EAMS row or row view, or a row of this
    ''' same table, matching the four parent constructors below.
    ''' </summary>
    Public Class EAMSST01View
        Inherits BaseTypes.PI.EAMS.EAMSST01View

#Region " Constructors "

        ''' <summary>
        ''' Constructor for class <see cref="EAMSST01View"/>.
        ''' </summary>
        Sub New(mt As EAMSST01Table)
            ' Creates a view on the table itself with no parent row. CreateView uses this when it
            ' is given no parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Constructor for class <see cref="EAMSST01View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As EAMSView.EAMSRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for class <see cref="EAMSST01View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As EAMSView.EAMSTable.EAMSRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Class constructor for class <see cref="EAMSST01View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As EAMSST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Class constructor for class <see cref="EAMSST01View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As EAMSST01Table.EAMSST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' 	Gets a value indicating if the view is compatible with GUI or GRID controls.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean

            Get
                ' Always True, so every view of this type may be bound to grid and form controls.
                Return True
            End Get

        End Property

        ''' <summary>
        ''' Returns the row view type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must name the type that NewRow creates below. The table's RowType names the
                ' table row type instead, and the two are not interchangeable.
                Return GetType(EAMSST01RowView)
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Returns a new row view instance of type <see cref="EAMSST01RowView"/>.
        ''' </summary>
        ''' <returns>The row view instance.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is an EAMSST01Row. Only rows
            ' of this table may be wrapped by this view.
            Return New EAMSST01RowView(Me, DirectCast(innerRow, EAMSST01Table.EAMSST01Row))
        End Function

#End Region

#Region " Table "

        ''' <summary>
        ''' Table of EAMSST01 rows whose public constructor takes an EAMS table as its parent.
        ''' </summary>
        Public Class EAMSST01Table
            Inherits BaseTypes.PI.EAMS.EAMSST01View.EAMSST01Table


#Region " Constructors "

            ''' <summary>
            ''' Class constructor for a table of rows.
            ''' </summary>
            Protected Sub New()
                ' Within these files only Clone calls this constructor. A table built this way has
                ' no parent table.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Class constructor for a table of rows.
            ''' </summary>
            Public Sub New(parentTable As EAMSView.EAMSTable)
                MyBase.New(parentTable)

            End Sub

#End Region

#Region " Methods "

            ''' <summary>
            ''' Returns a clone of the current table.
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts without a parent table. Whatever it copies from this table is
                ' left to InitClone.
                Return InitClone(New EAMSST01Table())
            End Function

            ''' <summary>
            ''' Build child tables for the current table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Only the construction with Me as parent matters here. The variable is not
                ' referred to again in this method.
                Dim txtIdTable As New BaseTypes.PI.EAMS.EAMSST01View.TXTIDTable(Me)

            End Sub

            ''' <summary>
            ''' Returns a new view instance of type <see cref="EAMSST01View"/>.
            ''' </summary>
            ''' <param name="parentRelation">The parent relation.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The requested view instance.</returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Branches are tried in order. Row views and table rows are separate types, so
                ' each parent kind needs its own test.
                If (parentRow Is Nothing) Then
                    Return New EAMSST01View(Me)
                ElseIf TypeOf parentRow Is EAMSView.EAMSRowView Then
                    Return New EAMSST01View(CType(parentRow, EAMSView.EAMSRowView), parentRelation)
                ElseIf TypeOf parentRow Is EAMSView.EAMSTable.EAMSRow Then
                    Return New EAMSST01View(CType(parentRow, EAMSView.EAMSTable.EAMSRow), parentRelation)
                ElseIf TypeOf parentRow Is EAMSST01RowView Then
                    ' A row of this same table can be the parent, which gives a relation from
                    ' EAMSST01 to itself.
                    Return New EAMSST01View(CType(parentRow, EAMSST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is EAMSST01Table.EAMSST01Row Then
                    Return New EAMSST01View(CType(parentRow, EAMSST01Table.EAMSST01Row), parentRelation)
                Else
                    ' Any other parent type is handled by the base type, which decides the result.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Returns a new table row instance of type <see cref="EAMSST01Row"/>.
            ''' </summary>
            ''' <returns>The row instance.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row goes through InitRow before it is returned, so callers never get an
                ' uninitialised row.
                Return InitRow(New EAMSST01Row(Me))
            End Function

            ''' <summary>
            ''' Returns the table row type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(EAMSST01Row)
                End Get
            End Property

#End Region

#Region " Row "
            Public Class EAMSST01Row
                Inherits BaseTypes.PI.EAMS.EAMSST01View.EAMSST01Table.EAMSST01Row

                ''' <summary>
                ''' Class constructor for a data row.
                ''' </summary>
                Public Sub New(table As EAMSST01Table)
                    MyBase.New(table)
                End Sub
            End Class

#End Region

        End Class

#End Region

#Region " Row view "

        Public Class EAMSST01RowView
            Inherits BaseTypes.PI.EAMS.EAMSST01View.EAMSST01RowView

            ''' <summary>
            ''' Class constructor for a data row view.
            ''' </summary>
            ''' <param name="container">The view which contains the row.</param>
            ''' <param name="innerRow">The row reference.</param>
            Public Sub New(container As EAMSST01View, innerRow As EAMSST01Table.EAMSST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region

    End Class

End Namespace
