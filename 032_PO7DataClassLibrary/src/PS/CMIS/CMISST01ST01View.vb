' Defines the view, table, row and row-view types for the CMISST01ST01 level, which sits under
' CMISST01 tables. CMISST01View.CMISST01Table constructs a CMISST01ST01Table as one of its child
' tables. That table's CreateView picks a view constructor from the runtime type of the parent row
' it receives. The table creates plain CMISST01ST01Row objects, and the view's NewRow wraps them
' as CMISST01ST01RowView, so each RowType property reports the type its matching NewRow produces.
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.CMIS
    Public Class CMISST01ST01View
        Inherits BaseTypes.PS.CMIS.CMISST01ST01View


        ''' <summary>
        ''' Root view over a table with no parent row; CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Sub New(mt As CMISST01ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads let the view hang under a CMISST01 row or row view, or
        ''' under a row of this same level, with the relation that links parent and child passed on
        ''' to the base.
        ''' </summary>
        Public Sub New(parentRow As CMISST01View.CMISST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CMISST01View.CMISST01Table.CMISST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CMISST01ST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CMISST01ST01Table.CMISST01ST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' Each table row is wrapped in a row view bound to this view; CType raises
        ''' InvalidCastException if innerRow is not a CMISST01ST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New CMISST01ST01RowView(Me, CType(innerRow, CMISST01ST01Table.CMISST01ST01Row))
        End Function


        ''' <summary>
        ''' Must stay in step with NewRow above, which only ever creates CMISST01ST01RowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CMISST01ST01RowView)
            End Get
        End Property


#Region "Partial Class Table"


        ''' ============================================================================
        '''  CMISST01ST01Table
        ''' ============================================================================

        Public Class CMISST01ST01Table
            Inherits BaseTypes.PS.CMIS.CMISST01ST01View.CMISST01ST01Table

#Region "Construction"

            ''' <summary>
            ''' Protected and parameterless so that Clone can build an instance without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As CMISST01View.CMISST01Table)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' Creates an empty instance and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CMISST01ST01Table())
            End Function



            ''' <summary>
            ''' The parent row's type is tested in order, and the first match selects the
            ''' constructor. For example, a CMISST01View.CMISST01RowView parent gives New
            ''' CMISST01ST01View(rowView, parentRelation). Nothing gives a root view over this
            ''' table, and any unmatched type falls to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CMISST01ST01View(Me)
                ElseIf TypeOf parentRow Is CMISST01View.CMISST01RowView Then
                    Return New CMISST01ST01View(CType(parentRow, CMISST01View.CMISST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CMISST01View.CMISST01Table.CMISST01Row Then
                    Return New CMISST01ST01View(CType(parentRow, CMISST01View.CMISST01Table.CMISST01Row), parentRelation)
                ElseIf TypeOf parentRow Is CMISST01ST01RowView Then
                    Return New CMISST01ST01View(CType(parentRow, CMISST01ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CMISST01ST01Table.CMISST01ST01Row Then
                    Return New CMISST01ST01View(CType(parentRow, CMISST01ST01Table.CMISST01ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' The new row is bound to this table and passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CMISST01ST01Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISST01ST01Row)
                End Get
            End Property


            Public Class CMISST01ST01Row
                Inherits BaseTypes.PS.CMIS.CMISST01ST01View.CMISST01ST01Table.CMISST01ST01Row

                Public Sub New(table As CMISST01ST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class CMISST01ST01RowView
            Inherits BaseTypes.PS.CMIS.CMISST01ST01View.CMISST01ST01RowView


            Sub New(container As CMISST01ST01View, innerRow As CMISST01ST01Table.CMISST01ST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class
End Namespace
'End class: Namespace PO7DataClassLibrary.PS.CMIS
