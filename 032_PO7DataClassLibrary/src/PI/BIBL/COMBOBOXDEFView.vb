' Provides the concrete COMBOBOXDEF view, table, row and row-view types over their BaseTypes
' counterparts. The table is created beneath a BIBLST08View.BIBLST08Table, which is what
' BIBLST08Table's CreateChildTables does, and it creates three value child tables of its own.
' CreateView picks a view constructor from the runtime type of the parent row. The view's NewRow
' wraps each inner COMBOBOXDEFRow in COMBOBOXDEFRowView.
Namespace PI.BIBL

    Public Class COMBOBOXDEFView
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.COMBOBOXDEFView

        ''' <summary>
        ''' Root-view constructor, taken by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These parent-row overloads accept a BIBLST08 row or row view, or a COMBOBOXDEF row or
        ''' row view. They exist so CreateView can pass each cast parent to the base constructor
        ''' with parentRelation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLST08View.BIBLST08RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST08View.BIBLST08Table.BIBLST08Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Casts the inner row to COMBOBOXDEFRow and wraps it with Me as container; any other row
        ''' type makes the CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
        End Function

        ''' <summary>
        ''' Must name the class that NewRow(innerRow) builds, that is, COMBOBOXDEFRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMBOBOXDEFView.COMBOBOXDEFRowView)
            End Get
        End Property

        Public Class COMBOBOXDEFTable
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.COMBOBOXDEFView.COMBOBOXDEFTable

            ''' <summary>
            ''' Protected, so Clone can build an empty table without supplying a parent table.
            ''' </summary>
            Protected Sub New()

            End Sub

            ''' <summary>
            ''' Public constructor taking the BIBLST08Table parent, the form BIBLST08Table's
            ''' CreateChildTables uses.
            ''' </summary>
            Public Sub New(ByVal parentTable As BIBLST08View.BIBLST08Table)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates a blank COMBOBOXDEFTable and returns what InitClone makes of it, so the
            ''' clone keeps this derived type.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New COMBOBOXDEFView.COMBOBOXDEFTable)
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Creates the three value child tables with Me as parent, and the locals are never
                ' read again. Their types are those of BaseTypes.PI.BIBL.
                Dim COMBOBOXDEF_VALUEST00Table As New BaseTypes.PI.BIBL.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
                Dim COMBOBOXDEF_VALUEST01Table As New BaseTypes.PI.BIBL.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
                Dim COMBOBOXDEF_VALUEST02Table As New BaseTypes.PI.BIBL.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
            End Sub

            ''' <summary>
            ''' Tests parentRow in the order written: Nothing gives a root view, the four known row
            ''' types use their matching constructors, and any other type goes to the base
            ''' CreateView. For example, a BIBLST08Row parent reaches the third branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEFView(Me)
                ElseIf TypeOf parentRow Is BIBLST08View.BIBLST08RowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, BIBLST08View.BIBLST08RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST08View.BIBLST08Table.BIBLST08Row Then
                    Return New COMBOBOXDEFView(CType(parentRow, BIBLST08View.BIBLST08Table.BIBLST08Row), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEFView(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The new COMBOBOXDEFRow is created with Me as table and passed through the base
            ''' InitRow, whose result is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return MyBase.InitRow(New COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
            End Function

            ''' <summary>
            ''' Must match the row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                End Get
            End Property

            ''' <summary>
            ''' Row type of this table; it adds nothing beyond passing its table to the base.
            ''' </summary>
            Public Class COMBOBOXDEFRow
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow

                Public Sub New(ByVal table As COMBOBOXDEFView.COMBOBOXDEFTable)
                    MyBase.New(table)

                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Row view pairing a COMBOBOXDEFView container with one inner COMBOBOXDEFRow.
        ''' </summary>
        Public Class COMBOBOXDEFRowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.COMBOBOXDEFView.COMBOBOXDEFRowView


            Public Sub New(ByVal container As COMBOBOXDEFView, ByVal innerRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow)
                MyBase.New(container, innerRow)

            End Sub

        End Class

    End Class

End Namespace
