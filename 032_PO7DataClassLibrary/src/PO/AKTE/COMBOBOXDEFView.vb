' Builds the COMBOBOXDEF level, which hangs under AKTEST05Table and in turn parents the three
' value tables. The table is constructed with an AKTEST05Table parent and creates the T00, T01 and
' T02 value tables with itself as parent. NewRow hands out initialised COMBOBOXDEFRow objects.
' CreateView maps a parent row to a COMBOBOXDEFView, and that view wraps each inner row in a
' COMBOBOXDEFRowView.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PO.AKTE
    Public Class COMBOBOXDEFView
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEFView
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal mt As COMBOBOXDEFTable)
            ' Creates a view over the whole table with no parent row; this is what CreateView
            ' returns for a Nothing parent.
            MyBase.New(mt)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As AKTEST05View.AKTEST05RowView, ByVal relation As ModelRelation)
            ' Parent-row overloads, one for each type CreateView can match: AKTEST05 rows as row
            ' view or table row, and COMBOBOXDEF rows of either kind. Each passes its row and
            ' relation straight to the base.
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As AKTEST05View.AKTEST05Table.AKTEST05Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True for this view, independent of how it was constructed.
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
            ' The inner row should be a COMBOBOXDEFRow, since that is the parameter type of the
            ' row-view constructor.
            Return New COMBOBOXDEFRowView(Me, innerRow)
        End Function

        Public overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property

        Public Class COMBOBOXDEFTable 
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEFView.COMBOBOXDEFTable
            ''' <summary>
            ''' Used by Clone to obtain an unattached instance, which is then handed to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub
            '''<Summary>Constructor, inits new table via parenttable</Summary>
            Public Sub New(ByVal parentTable As AKTEST05View.AKTEST05Table)
                ' The parent must be an AKTEST05Table, the same level whose CreateChildTables
                ' builds this table.
                MyBase.New(parentTable)
            End Sub

            '''<Summary>
            ''' Clones the table.
            '''</Summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEFTable)
            End Function

            Protected Overrides Sub CreateChildTables()
                ' All three value tables are built with Me, matching their constructors, which
                ' each take a COMBOBOXDEFTable as parent.
                Dim valuesT00Child As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim valuesT01Child As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim valuesT02Child As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub


            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The branches are tried in order: no row, then AKTEST05 parent rows, then rows of
                ' this table. The cast selects the matching constructor overload. For example,
                ' passing an AKTEST05Row gives a view bound to that row through parentRelation. A
                ' row of any unlisted type is left to MyBase.CreateView.
                If parentRow Is Nothing
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is AKTEST05View.AKTEST05RowView
                    Return New COMBOBOXDEFView(DirectCast(parentRow, AKTEST05View.AKTEST05RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST05View.AKTEST05Table.AKTEST05Row
                    Return New COMBOBOXDEFView(DirectCast(parentRow, AKTEST05View.AKTEST05Table.AKTEST05Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFRowView
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow
                    Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            '''<Summary>
            ''' Creates a new row and initializes it.
            '''</Summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' The fresh row is run through InitRow, and that result is what the caller
                ' receives.
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            '''<Summary>
            ''' Returns the row type of the table
            '''</Summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(COMBOBOXDEFRow)
                End Get
            End Property


            Public Class COMBOBOXDEFRow 
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                Public Sub New(ByVal table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        '''<Summary>
        ''' Inherits Rowview of COMBOBOXDEFView-View.
        '''</Summary>
        Public Class COMBOBOXDEFRowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEFView.COMBOBOXDEFRowView
            ''' <summary>
            ''' Pairs the container view with one inner row; the view's NewRow creates these.
            ''' </summary>
            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
