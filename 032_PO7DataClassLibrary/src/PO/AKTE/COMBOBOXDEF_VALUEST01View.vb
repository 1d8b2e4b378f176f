' Builds the T01 value table under COMBOBOXDEFTable, with its matching view and row types.
' COMBOBOXDEFTable creates this table in its CreateChildTables and passes itself as parent. NewRow
' yields initialised COMBOBOXDEF_VALUEST01Row objects. CreateView chooses a view constructor from
' the parent row's runtime type, and the resulting view wraps inner rows as
' COMBOBOXDEF_VALUEST01RowView. CreateChildTables is not overridden here, so the base behaviour is
' kept.
Imports System.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data

Namespace PO.AKTE
    Public Class COMBOBOXDEF_VALUEST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST01View
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
            ' Unparented view over the whole table; CreateView returns this for a Nothing parent
            ' row.
            MyBase.New(mt)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            ' Overloads exist for exactly the row types CreateView tests: COMBOBOXDEF rows as row
            ' view or table row, and T01 rows of either kind. Each hands its row and relation to
            ' the base.
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        '''<Summary>Constructor</Summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True for every instance, whatever it was constructed from.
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
            ' The inner row is expected to be a COMBOBOXDEF_VALUEST01Row, matching the parameter
            ' of the row-view constructor.
            Return New COMBOBOXDEF_VALUEST01RowView(Me, innerRow)
        End Function

        Public overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property

        Public Class COMBOBOXDEF_VALUEST01Table 
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table
            ''' <summary>
            ''' Parentless constructor that Clone uses to create the instance given to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New
            End Sub
            '''<Summary>Constructor, inits new table via parenttable</Summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                ' The parent is the owning COMBOBOXDEFTable, which builds this table alongside the
                ' T00 and T02 tables.
                MyBase.New(parentTable)
            End Sub

            '''<Summary>
            ''' Clones the table.
            '''</Summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEF_VALUEST01Table)
            End Function


            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Each test casts parentRow to one concrete type so that the matching overload is
                ' chosen, since no constructor accepts ModelRowBase. For example, a COMBOBOXDEFRow
                ' parent passes the first two tests and hits the third branch, giving a view bound
                ' through parentRelation. An unlisted row type falls back to MyBase.CreateView.
                If parentRow Is Nothing
                    Return New COMBOBOXDEF_VALUEST01View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row
                    Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            '''<Summary>
            ''' Creates a new row and initializes it.
            '''</Summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Returns the row only after it has been through InitRow.
                Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
            End Function

            '''<Summary>
            ''' Returns the row type of the table
            '''</Summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Reports the derived row class, consistent with the type NewRow builds.
                    Return GetType(COMBOBOXDEF_VALUEST01Row)
                End Get
            End Property


            Public Class COMBOBOXDEF_VALUEST01Row 
                Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row
                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        '''<Summary>
        ''' Inherits Rowview of COMBOBOXDEF_VALUEST01View-View.
        '''</Summary>
        Public Class COMBOBOXDEF_VALUEST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.AKTE.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView
            ''' <summary>
            ''' Connects one inner row to its container view; the view's NewRow constructs these.
            ''' </summary>
            Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

    End Class

End Namespace
