' Concrete view, table, row and view-row types for a table created under CANAView's CANATable.
' CANAST02Table is built with a CANATable as parent and creates one child table of its own in
' CreateChildTables. Its CreateView chooses the CANAST02View constructor from the type of the
' parent row. The view wraps each CANAST02Row in a CANAST02RowView through NewRow, so callers see
' view rows while the table holds plain rows.
Namespace PI.CANA
    '/// <summary>Tabella di Camera di Analisi Testi di classificazione 1</summary>
    Public Class CANAST02View
        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST02View

        ''' <summary>
        ''' Unfiltered view over the table, chosen by CreateView when the parent row is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As CANAST02Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent given as a CANA view row. The next constructor takes the same parent as a CANA
        ''' table row, and both pass the relation on to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAView.CANARowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAView.CANATable.CANARow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same type is also accepted as parent, in view-row or table-row form.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAST02RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAST02View.CANAST02Table.CANAST02Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a view row bound to this view. CType throws InvalidCastException if
        ''' innerRow is not a CANAST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New CANAST02RowView(Me, CType(innerRow, CANAST02Table.CANAST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CANAST02RowView)
            End Get
        End Property


        Public Class CANAST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST02View.CANAST02Table

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Constructor used by CANATable.CreateChildTables, which passes itself as parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAView.CANATable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The protected parameterless constructor gives an empty instance of this concrete
            ''' type for the base InitClone, so the clone is a CANAST02Table and not the base type.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New CANAST02Table())
            End Function

            ''' <summary>
            ''' Constructs the TXTIDTable from the base types, with this table as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                childTable = New PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST02View.TXTIDTable(Me)
            End Sub

            ''' <summary>
            ''' Dispatches on the runtime type of parentRow, and the first test that matches wins.
            ''' For example, a CANAView.CANATable.CANARow takes the second branch and yields a view
            ''' tied to that plain row through parentRelation. Nothing yields an unfiltered view,
            ''' and unlisted row types go to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CANAST02View(Me)
                End If
                If TypeOf parentRow Is CANAView.CANARowView Then
                    Return New CANAST02View(CType(parentRow, CANAView.CANARowView), parentRelation)
                End If
                If TypeOf parentRow Is CANAView.CANATable.CANARow Then
                    Return New CANAST02View(CType(parentRow, CANAView.CANATable.CANARow), parentRelation)
                End If
                If TypeOf parentRow Is CANAST02RowView Then
                    Return New CANAST02View(CType(parentRow, CANAST02RowView), parentRelation)
                End If
                If TypeOf parentRow Is CANAST02Table.CANAST02Row Then
                    Return New CANAST02View(CType(parentRow, CANAST02Table.CANAST02Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Always creates a CANAST02Row owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New CANAST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CANAST02Table.CANAST02Row)
                End Get
            End Property


            Public Class CANAST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST02View.CANAST02Table.CANAST02Row

                Public Sub New(ByVal table As CANAST02Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        Public Class CANAST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST02View.CANAST02RowView

            Public Sub New(ByVal container As CANAST02View, ByVal innerRow As CANAST02Table.CANAST02Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
