Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Static

Namespace PI.EAMS

    ''' <summary>
    ''' Typed view over COMBOBOXDEFTable. Its parent can be an EAMSST02 row or row view, or a row of
    ''' this same table, matching the four parent constructors below.
    ''' </summary>
    Public Class COMBOBOXDEFView
        Inherits BaseTypes.PI.EAMS.COMBOBOXDEFView

#Region " Constructors "

        ''' <summary>
        ''' Constructor for class <see cref="COMBOBOXDEFView"/>.
        ''' </summary>
        Sub New(mt As COMBOBOXDEFTable)
            ' Creates a view on the table itself with no parent row. CreateView uses this when it
            ' is given no parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Constructor for class <see cref="COMBOBOXDEFView"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As EAMSST02View.EAMSST02RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for class <see cref="COMBOBOXDEFView"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As EAMSST02View.EAMSST02Table.EAMSST02Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Class constructor for class <see cref="COMBOBOXDEFView"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Class constructor for class <see cref="COMBOBOXDEFView"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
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
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Returns a new row view instance of type <see cref="COMBOBOXDEFRowView"/>.
        ''' </summary>
        ''' <returns>The row view instance.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a COMBOBOXDEFRow. Only
            ' rows of this table may be wrapped by this view.
            Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

#End Region

#Region " Table "

        ''' <summary>
        ''' Table of combo-box definitions. Its public constructor takes an EAMSST02 table as its
        ''' parent, and it owns three value-list tables.
        ''' </summary>
        Public Class COMBOBOXDEFTable
            Inherits BaseTypes.PI.EAMS.COMBOBOXDEFView.COMBOBOXDEFTable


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
            Public Sub New(parentTable As EAMSST02View.EAMSST02Table)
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
                Return InitClone(New COMBOBOXDEFTable())
            End Function

            ''' <summary>
            ''' Build child tables for the current table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()

                ' Each value-list table takes this table as its parent, and each of their
                ' CreateView methods accepts COMBOBOXDEF rows. Only the constructions matter here;
                ' the variables are not referred to again.
                Dim values00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim values01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim values02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)

            End Sub

            ''' <summary>
            ''' Returns a new view instance of type <see cref="COMBOBOXDEFView"/>.
            ''' </summary>
            ''' <param name="parentRelation">The parent relation.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The requested view instance.</returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Branches are tried in order. Row views and table rows are separate types, so
                ' each parent kind needs its own test.
                If (parentRow Is Nothing) Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is EAMSST02View.EAMSST02RowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, EAMSST02View.EAMSST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is EAMSST02View.EAMSST02Table.EAMSST02Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, EAMSST02View.EAMSST02Table.EAMSST02Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
                    ' A row of this same table can be the parent, which gives a relation from
                    ' COMBOBOXDEF to itself.
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    ' Any other parent type is handled by the base type, which decides the result.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Returns a new table row instance of type <see cref="COMBOBOXDEFRow"/>.
            ''' </summary>
            ''' <returns>The row instance.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row goes through InitRow before it is returned, so callers never get an
                ' uninitialised row.
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            ''' <summary>
            ''' Returns the table row type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property

#End Region

#Region " Row "
            Public Class COMBOBOXDEFRow
                Inherits BaseTypes.PI.EAMS.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                ''' <summary>
                ''' Class constructor for a data row.
                ''' </summary>
                Public Sub New(table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub
            End Class

#End Region

        End Class

#End Region

#Region " Row view "

        Public Class COMBOBOXDEFRowView
            Inherits BaseTypes.PI.EAMS.COMBOBOXDEFView.COMBOBOXDEFRowView

            ''' <summary>
            ''' Class constructor for a data row view.
            ''' </summary>
            ''' <param name="container">The view which contains the row.</param>
            ''' <param name="innerRow">The row reference.</param>
            Public Sub New(container As COMBOBOXDEFView, innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region

    End Class

End Namespace
