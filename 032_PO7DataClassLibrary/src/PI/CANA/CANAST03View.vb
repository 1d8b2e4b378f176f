' Concrete view, table, row and view-row types for a further table created under CANAView's
' CANATable. CANAST03Table builds two child tables in CreateChildTables. One of them,
' COMBOBOXDEFTable, takes a CANAST03Table as its parent and has child tables of its own.
' CreateView picks the CANAST03View constructor from the type of the parent row. The view wraps
' each CANAST03Row in a CANAST03RowView through NewRow.
Namespace PI.CANA
    '/// <summary>Tabella di Camera di Analisi Testi di classificazione 2</summary>
    Public Class CANAST03View
        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View

        ''' <summary>
        ''' Unfiltered view over the table, returned by CreateView when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As CANAST03Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent given as a CANA view row. The next constructor accepts the same parent as a CANA
        ''' table row, and both pass the relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAView.CANARowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAView.CANATable.CANARow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row of this same type as parent, in view-row or table-row form.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAST03RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAST03View.CANAST03Table.CANAST03Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a view row bound to this view. CType throws InvalidCastException
        ''' for any row that is not a CANAST03Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New CANAST03RowView(Me, CType(innerRow, CANAST03Table.CANAST03Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(CANAST03RowView)
            End Get
        End Property


        Public Class CANAST03Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View.CANAST03Table

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Constructor used by CANATable.CreateChildTables, which passes itself as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAView.CANATable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Pairs the protected empty constructor with the base InitClone, so the returned clone
            ''' keeps the CANAST03Table type.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New CANAST03Table())
            End Function

            ''' <summary>
            ''' Builds the two child tables in this order with this table as their parent: first
            ''' COMBOBOXDEFTable from this namespace, then COMBOVARFIELDTable from the base types.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                childTable = New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                childTable = New PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View.COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by testing parentRow against four types in turn. For
            ''' example, a CANAView.CANARowView parent matches the first test and returns a view
            ''' tied to that row through parentRelation. Nothing returns an unfiltered view, and any
            ''' other type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New CANAST03View(Me)
                End If
                If TypeOf parentRow Is CANAView.CANARowView Then
                    Return New CANAST03View(CType(parentRow, CANAView.CANARowView), parentRelation)
                End If
                If TypeOf parentRow Is CANAView.CANATable.CANARow Then
                    Return New CANAST03View(CType(parentRow, CANAView.CANATable.CANARow), parentRelation)
                End If
                If TypeOf parentRow Is CANAST03RowView Then
                    Return New CANAST03View(CType(parentRow, CANAST03RowView), parentRelation)
                End If
                If TypeOf parentRow Is CANAST03Table.CANAST03Row Then
                    Return New CANAST03View(CType(parentRow, CANAST03Table.CANAST03Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Always creates a CANAST03Row owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New CANAST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(CANAST03Table.CANAST03Row)
                End Get
            End Property


            Public Class CANAST03Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View.CANAST03Table.CANAST03Row

                Public Sub New(ByVal table As CANAST03Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        Public Class CANAST03RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.CANAST03View.CANAST03RowView

            Public Sub New(ByVal container As CANAST03View, ByVal innerRow As CANAST03Table.CANAST03Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
