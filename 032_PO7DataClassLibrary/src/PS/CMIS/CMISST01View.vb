' Defines the view, table, row and row-view types for the CMISST01 level, a child of the CMIS
' table. When its table's CreateChildTables runs, it builds the CMISST01ST01 and LFLDKEY child
' tables, passing itself as their parent. CreateView maps the runtime type of a parent row to one
' of the view constructors. Views wrap table rows as CMISST01RowView through NewRow, and each
' RowType reports the type its NewRow creates.
Imports PO7DataClassLibrary.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.CMIS
    Public Class CMISST01View
        Inherits BaseTypes.PS.CMIS.CMISST01View

        ''' <summary>
        ''' Root view constructor, used by CreateView when there is no parent row.
        ''' </summary>
        Sub New(mt As CMISST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent may be a CMIS row or row view, or a row of this CMISST01 level; the relation
        ''' passed along links that parent to this table.
        ''' </summary>
        Public Sub New(parentRow As CMISView.CMISRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CMISView.CMISTable.CMISRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CMISST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As CMISST01Table.CMISST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub


        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property


        ''' <summary>
        ''' Only CMISST01Row objects can be wrapped here; CType raises InvalidCastException for any
        ''' other row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New CMISST01RowView(Me, CType(innerRow, CMISST01Table.CMISST01Row))
        End Function


        ''' <summary>
        ''' Reports CMISST01RowView, the only type NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CMISST01RowView)
            End Get
        End Property


#Region "Partial Class Table"


        ''' ============================================================================
        '''  CMISST01Table
        ''' ============================================================================

        Public Class CMISST01Table
            Inherits BaseTypes.PS.CMIS.CMISST01View.CMISST01Table

#Region "Construction"

            ''' <summary>
            ''' Used by Clone to create an instance that has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As CMISView.CMISTable)
                MyBase.New(parentTable)
            End Sub

#End Region

            ''' <summary>
            ''' Creates an empty CMISST01Table and returns what InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CMISST01Table())
            End Function



            ''' <summary>
            ''' Constructs the CMISST01ST01 table from its derived type and the LFLDKEY table
            ''' directly from BaseTypes, handing this table to each as parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim st01st01 = New CMISST01ST01View.CMISST01ST01Table(Me)
                Dim lFLDKEYTable = New BaseTypes.PS.CMIS.CMISST01View.LFLDKEYTable(Me)
            End Sub


            ''' <summary>
            ''' Nothing yields a root view. Otherwise the first matching type selects the
            ''' constructor: for example, a CMISView.CMISTable.CMISRow parent gives New
            ''' CMISST01View(row, parentRelation). Unmatched types go to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CMISST01View(Me)
                ElseIf TypeOf parentRow Is CMISView.CMISRowView Then
                    Return New CMISST01View(CType(parentRow, CMISView.CMISRowView), parentRelation)
                ElseIf TypeOf parentRow Is CMISView.CMISTable.CMISRow Then
                    Return New CMISST01View(CType(parentRow, CMISView.CMISTable.CMISRow), parentRelation)
                ElseIf TypeOf parentRow Is CMISST01RowView Then
                    Return New CMISST01View(CType(parentRow, CMISST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is CMISST01Table.CMISST01Row Then
                    Return New CMISST01View(CType(parentRow, CMISST01Table.CMISST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Rows are bound to this table and run through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New CMISST01Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CMISST01Row)
                End Get
            End Property


            Public Class CMISST01Row
                Inherits BaseTypes.PS.CMIS.CMISST01View.CMISST01Table.CMISST01Row

                Public Sub New(table As CMISST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class CMISST01RowView
            Inherits BaseTypes.PS.CMIS.CMISST01View.CMISST01RowView


            Sub New(container As CMISST01View, innerRow As CMISST01Table.CMISST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class

#End Region
    End Class
End Namespace
'End class: Namespace PO7DataClassLibrary.PS.CMIS
