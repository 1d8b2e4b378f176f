' Supplies the concrete BIBLST10ST01 view, table, row and row-view types on top of their BaseTypes
' counterparts. The table is built beneath a BIBLST10View.BIBLST10Table, whose CreateChildTables
' creates it. It in turn creates one BaseTypes LEGALIDTable under itself. Views come from
' CreateView, which dispatches on the runtime type of the parent row. The view's NewRow then hands
' each row back wrapped in BIBLST10ST01RowView.
Namespace PI.BIBL


    Public Class BIBLST10ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10ST01View

        ''' <summary>
        ''' Root-view constructor, chosen by CreateView when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST10ST01View.BIBLST10ST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These four overloads accept a BIBLST10 row or row view, or a BIBLST10ST01 row or row
        ''' view, as parent. Each simply forwards the parent and relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST10View.BIBLST10RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST10View.BIBLST10Table.BIBLST10Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST10ST01View.BIBLST10ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row with Me as container; CType throws InvalidCastException unless
        ''' innerRow is a BIBLST10ST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLST10ST01RowView(Me, CType(innerRow, BIBLST10ST01Table.BIBLST10ST01Row))
        End Function

        ''' <summary>
        ''' Must name the same class that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BIBLST10ST01View.BIBLST10ST01RowView)
            End Get
        End Property

        Public Class BIBLST10ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10ST01View.BIBLST10ST01Table

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone to obtain a blank table of this
            ''' type.
            ''' </summary>
            Protected Sub New()

            End Sub

            Public Sub New(ByVal parentTable As BIBLST10View.BIBLST10Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' InitClone receives a new BIBLST10ST01Table, so the copy stays this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST10ST01View.BIBLST10ST01Table)
            End Function

            ''' <summary>
            ''' Creates the BaseTypes LEGALIDTable as this table's only child by passing Me; the
            ''' local itself is unused afterwards.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim LEGALIDTable As New PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10ST01View.LEGALIDTable(Me)
            End Sub

            ''' <summary>
            ''' The checks run in the order written. A null parent yields a root view, each of the
            ''' four known row types picks its matching constructor, and anything else falls to
            ''' MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST10ST01View(Me)
                ElseIf TypeOf parentRow Is BIBLST10View.BIBLST10RowView Then
                    Return New BIBLST10ST01View(CType(parentRow, BIBLST10View.BIBLST10RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST10View.BIBLST10Table.BIBLST10Row Then
                    Return New BIBLST10ST01View(CType(parentRow, BIBLST10View.BIBLST10Table.BIBLST10Row), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST10ST01View.BIBLST10ST01RowView Then
                    Return New BIBLST10ST01View(CType(parentRow, BIBLST10ST01View.BIBLST10ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row Then
                    Return New BIBLST10ST01View(CType(parentRow, BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The new row is created with Me as table and passed through the base InitRow, whose
            ''' result is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return MyBase.InitRow(New BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow above creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row)
                End Get
            End Property

            Public Class BIBLST10ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row

                Public Sub New(ByVal table As BIBLST10ST01View.BIBLST10ST01Table)
                    MyBase.New(table)

                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row view over one BIBLST10ST01Row inside a BIBLST10ST01View; built by the view's NewRow.
        ''' </summary>
        Public Class BIBLST10ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST10ST01View.BIBLST10ST01RowView


            Public Sub New(ByVal container As BIBLST10ST01View, ByVal innerRow As BIBLST10ST01View.BIBLST10ST01Table.BIBLST10ST01Row)
                MyBase.New(container, innerRow)

            End Sub

        End Class

    End Class

End Namespace
