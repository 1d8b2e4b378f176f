' Defines the concrete BIBLST08 view, table, row and row-view types. Each derives from its
' BaseTypes counterpart and adds only construction and type-dispatch code. The table is built
' under a BIBLView.BIBLTable parent, and its CreateChildTables creates a
' COMBOBOXDEFView.COMBOBOXDEFTable and a BaseTypes COMBOVARFIELDTable under itself. Views come
' from the table's CreateView, which picks a constructor by the runtime type of the parent row.
' Each view then wraps inner BIBLST08Row objects in BIBLST08RowView through NewRow. The two
' RowType overrides must keep naming the classes that NewRow and CreateView actually build.
Namespace PI.BIBL


    Public Class BIBLST08View
        Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST08View

        ''' <summary>
        ''' Builds a view directly over a table with no parent row; CreateView takes this path when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BIBLST08View.BIBLST08Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the static type of parentRow. This lets
        ''' CreateView pass each checked and cast parent to the matching base constructor, whether
        ''' it is a BIBL row, a BIBL row view, a BIBLST08 row or a BIBLST08 row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST08View.BIBLST08RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLST08View.BIBLST08Table.BIBLST08Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row in this file's BIBLST08RowView with Me as container; if innerRow is
        ''' not a BIBLST08Row, the CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLST08RowView(Me, CType(innerRow, BIBLST08Table.BIBLST08Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BIBLST08View.BIBLST08RowView)
            End Get
        End Property

        Public Class BIBLST08Table
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST08View.BIBLST08Table

            ''' <summary>
            ''' Protected and parameterless, so Clone can create a blank instance without a parent
            ''' table.
            ''' </summary>
            Protected Sub New()

            End Sub

            Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creates a blank table of this derived type and hands it to InitClone, so the clone
            ''' keeps the derived type rather than the base one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BIBLST08View.BIBLST08Table)
            End Function

            ''' <summary>
            ''' Both child tables take Me as their parent, and the locals are not read afterwards.
            ''' COMBOBOXDEF uses this library's derived table, while COMBOVARFIELD uses the
            ''' BaseTypes one.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim COMBOBOXDEFTable As New COMBOBOXDEFView.COMBOBOXDEFTable(Me)
                Dim COMBOVARFIELDTable As New PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST08View.COMBOVARFIELDTable(Me)
            End Sub

            ''' <summary>
            ''' Tests the runtime type of parentRow in the order shown, and any other non-null type
            ''' falls to the base CreateView. For example, a BIBLRowView parent matches the second
            ''' branch and yields a BIBLST08View bound to parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLST08View(Me)
                ElseIf TypeOf parentRow Is BIBLView.BIBLRowView Then
                    Return New BIBLST08View(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLView.BIBLTable.BIBLRow Then
                    Return New BIBLST08View(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST08View.BIBLST08RowView Then
                    Return New BIBLST08View(CType(parentRow, BIBLST08View.BIBLST08RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLST08View.BIBLST08Table.BIBLST08Row Then
                    Return New BIBLST08View(CType(parentRow, BIBLST08View.BIBLST08Table.BIBLST08Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Creates the derived row with Me as its table and returns whatever the base InitRow
            ''' gives back for it.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return MyBase.InitRow(New BIBLST08View.BIBLST08Table.BIBLST08Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BIBLST08View.BIBLST08Table.BIBLST08Row)
                End Get
            End Property

            Public Class BIBLST08Row
                Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST08View.BIBLST08Table.BIBLST08Row

                Public Sub New(ByVal table As BIBLST08View.BIBLST08Table)
                    MyBase.New(table)

                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs a BIBLST08View container with one inner BIBLST08Row; the view's NewRow creates it.
        ''' </summary>
        Public Class BIBLST08RowView
            Inherits PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST08View.BIBLST08RowView


            Public Sub New(ByVal container As BIBLST08View, ByVal innerRow As BIBLST08View.BIBLST08Table.BIBLST08Row)
                MyBase.New(container, innerRow)

            End Sub

        End Class

    End Class

End Namespace
