' Builds the T00 value table under COMBOBOXDEFTable, together with its view and row types. The
' table is created with a COMBOBOXDEFTable parent, which that table's CreateChildTables supplies.
' NewRow produces initialised COMBOBOXDEF_VALUEST00Row objects. CreateView picks the view
' constructor that matches the parent row's runtime type, and the view wraps inner rows in
' COMBOBOXDEF_VALUEST00RowView. This table does not override CreateChildTables, so whatever its
' base type does there applies.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PO.AKTE
    Public Class COMBOBOXDEF_VALUEST00View
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST00View
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
            ' View over the full table without a parent row, returned by CreateView when the
            ' parent row is Nothing.
            MyBase.New(mt)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            ' One overload per recognised parent-row type: COMBOBOXDEF rows (row view or table
            ' row) and T00 rows (row view or table row). Each forwards its row and relation
            ' unchanged to the base.
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constant True regardless of table or parent row.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property


        '''<Summary>
        ''' Creates new instance of Row View.
        '''</Summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Expects the inner row to be a COMBOBOXDEF_VALUEST00Row, the type the row-view
            ' constructor declares.
            Return New COMBOBOXDEF_VALUEST00RowView(Me, innerRow)
        End Function

        Public overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST00Table 
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table
            ''' <summary>
            ''' Gives Clone a parentless instance to pass into InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub
            '''<Summary>Constructor, inits new table via parenttable</Summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                ' Takes the COMBOBOXDEFTable that owns this value table, as created in that
                ' table's CreateChildTables.
                MyBase.New(parentTable)
            End Sub

            '''<Summary>
            ''' Clones the table.
            '''</Summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST00Table)
            End Function


            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Dispatches on the runtime type of parentRow, because the view has no constructor
                ' taking a plain ModelRowBase. Trace: a COMBOBOXDEFRowView parent matches the
                ' second test and yields a view bound to that row and parentRelation. A T00 row of
                ' either kind matches the last two tests. Anything else goes to the base
                ' CreateView.
                If parentRow Is Nothing
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row
                    Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            '''<Summary>
            ''' Creates a new row and initializes it.
            '''</Summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The new row is passed through InitRow, and that call's result is what NewRow
                ' returns.
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            '''<Summary>
            ''' Returns the row type of the table
            '''</Summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Reports the derived row class, so the type callers see matches what NewRow
                    ' creates.
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property


            Public Class COMBOBOXDEF_VALUEST00Row 
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row
                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        '''<Summary>
        ''' Inherits Rowview of COMBOBOXDEF_VALUEST00View-View.
        '''</Summary>
        Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView
            ''' <summary>
            ''' Binds one inner row to its view; created by the view's NewRow.
            ''' </summary>
            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
