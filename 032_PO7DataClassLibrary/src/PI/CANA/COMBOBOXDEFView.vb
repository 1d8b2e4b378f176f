' Concrete view, table, row and view-row types for a table created under CANAST03Table, which
' builds it in its CreateChildTables. COMBOBOXDEFTable in turn creates three child tables from the
' COMBOBOXDEF_VALUEST00, 01 and 02 views. CreateView chooses the COMBOBOXDEFView constructor from
' the type of the parent row. The view wraps each COMBOBOXDEFRow in a COMBOBOXDEFRowView through
' NewRow, so the table holds plain rows and callers see view rows.
Namespace PI.CANA
    Public Class COMBOBOXDEFView
        Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEFView

        ''' <summary>
        ''' Unfiltered view over the given table, returned by CreateView when the parent row is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Parent given as a CANAST03 view row. The next constructor accepts the same parent as a
        ''' CANAST03 table row, and both pass the relation on to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As CANAST03View.CANAST03RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CANAST03View.CANAST03Table.CANAST03Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same type is also accepted as parent, in view-row or table-row form.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a view row bound to this view. CType throws InvalidCastException if
        ''' innerRow is not a COMBOBOXDEFRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' The view reports COMBOBOXDEFRowView as its row type, while the table's RowType reports
        ''' the inner COMBOBOXDEFRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEFRowView)
            End Get
        End Property


        Public Class COMBOBOXDEFTable
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable

            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Constructor used by CANAST03Table.CreateChildTables, which passes itself as
            ''' parentTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As CANAST03View.CANAST03Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The protected parameterless constructor supplies an empty instance of this concrete
            ''' type to the base InitClone, so the clone stays a COMBOBOXDEFTable.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return MyBase.InitClone(New COMBOBOXDEFTable())
            End Function

            ''' <summary>
            ''' Constructs the three value tables in the order 00, 01, 02, each with this table as
            ''' its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                childTable = New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                childTable = New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                childTable = New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            ''' <summary>
            ''' Tests parentRow against four types in turn, and the first match decides the
            ''' constructor. For example, a CANAST03View.CANAST03Table.CANAST03Row takes the second
            ''' branch and gives a view tied to that plain row through parentRelation. Nothing gives
            ''' an unfiltered view, and unlisted types are handled by the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                End If
                If TypeOf parentRow Is CANAST03View.CANAST03RowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, CANAST03View.CANAST03RowView), parentRelation)
                End If
                If TypeOf parentRow Is CANAST03View.CANAST03Table.CANAST03Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, CANAST03View.CANAST03Table.CANAST03Row), parentRelation)
                End If
                If TypeOf parentRow Is COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFRowView), parentRelation)
                End If
                If TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Always creates a COMBOBOXDEFRow owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New COMBOBOXDEFRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEFTable.COMBOBOXDEFRow)
                End Get
            End Property

            Public Class COMBOBOXDEFRow
                Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                Public Sub New(ByVal table As COMBOBOXDEFTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class


        Public Class COMBOBOXDEFRowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.CANA.COMBOBOXDEFView.COMBOBOXDEFRowView

            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
