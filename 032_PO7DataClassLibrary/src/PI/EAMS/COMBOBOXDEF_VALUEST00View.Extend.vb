Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Static

Namespace PI.EAMS

    ''' <summary>
    ''' Typed view over the T00 value list of a combo-box definition. Its parent can be a
    ''' COMBOBOXDEF row or row view, or a row of this same table.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00View
        Inherits BaseTypes.PI.EAMS.COMBOBOXDEF_VALUEST00View

#Region " Constructors "

        ''' <summary>
        ''' Constructor for class <see cref="COMBOBOXDEF_VALUEST00View"/>.
        ''' </summary>
        Sub New(mt As COMBOBOXDEF_VALUEST00Table)
            ' Creates a view on the table itself with no parent row. CreateView uses this when it
            ' is given no parent row.
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Constructor for class <see cref="COMBOBOXDEF_VALUEST00View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for class <see cref="COMBOBOXDEF_VALUEST00View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Class constructor for class <see cref="COMBOBOXDEF_VALUEST00View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As COMBOBOXDEF_VALUEST00RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Class constructor for class <see cref="COMBOBOXDEF_VALUEST00View"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row.</param>
        ''' <param name="relation">The parent relation.</param>
        Sub New(parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, relation As ModelRelation)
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
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Returns a new row view instance of type <see cref="COMBOBOXDEF_VALUEST00RowView"/>.
        ''' </summary>
        ''' <returns>The row view instance.</returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException unless innerRow is a
            ' COMBOBOXDEF_VALUEST00Row. Only rows of this table may be wrapped by this view.
            Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

#End Region

#Region " Table "

        ''' <summary>
        ''' Table of T00 value rows whose public constructor takes a COMBOBOXDEF table as its
        ''' parent. It does not override CreateChildTables, so any child tables come from the base
        ''' type.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits BaseTypes.PI.EAMS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table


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
            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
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
                Return InitClone(New COMBOBOXDEF_VALUEST00Table())
            End Function

            ''' <summary>
            ''' Returns a new view instance of type <see cref="COMBOBOXDEF_VALUEST00View"/>.
            ''' </summary>
            ''' <param name="parentRelation">The parent relation.</param>
            ''' <param name="parentRow">The parent row.</param>
            ''' <returns>The requested view instance.</returns>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Branches are tried in order. Row views and table rows are separate types, so
                ' each parent kind needs its own test.
                If (parentRow Is Nothing) Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView Then
                    ' A row of this same table can be the parent, which gives a relation from T00
                    ' to itself.
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                Else
                    ' Any other parent type is handled by the base type, which decides the result.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Returns a new table row instance of type <see cref="COMBOBOXDEF_VALUEST00Row"/>.
            ''' </summary>
            ''' <returns>The row instance.</returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row goes through InitRow before it is returned, so callers never get an
                ' uninitialised row.
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            ''' <summary>
            ''' Returns the table row type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

#End Region

#Region " Row "
            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits BaseTypes.PI.EAMS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row

                ''' <summary>
                ''' Class constructor for a data row.
                ''' </summary>
                Public Sub New(table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub
            End Class

#End Region

        End Class

#End Region

#Region " Row view "

        Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits BaseTypes.PI.EAMS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView

            ''' <summary>
            ''' Class constructor for a data row view.
            ''' </summary>
            ''' <param name="container">The view which contains the row.</param>
            ''' <param name="innerRow">The row reference.</param>
            Public Sub New(container As COMBOBOXDEF_VALUEST00View, innerRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
#End Region

    End Class

End Namespace
