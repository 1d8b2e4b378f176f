' Supplies the WLBER level below VNRE: a view, a table whose parent is a VNRETable, its row and
' its row view. The classes follow the same pattern as the ABFR child levels, but the parent types
' come from VNREView. WLBERTable creates no child tables itself. CreateView picks a view
' constructor from the parent row's runtime type, so a view can sit below a VNRE row or below
' another WLBER row, either as row view or raw row. The view's NewRow wraps table rows in
' WLBERRowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.VNRE
    Public Class WLBERView
        Inherits BaseTypes.P6.VNRE.WLBERView

        ''' <summary>
        ''' Whole-table view, used by CreateView when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As WLBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Restricts the view to the WLBER rows that relation links to one VNRE row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As VNREView.VNRERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VNREView.VNRETable.VNRERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Also allows nesting below a row of this same table.
        ''' </summary>
        Public Sub New(ByVal parentRow As WLBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As WLBERTable.WLBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException when innerRow is not a WLBERRow.
            Return New WLBERRowView(Me, DirectCast(innerRow, WLBERTable.WLBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Reports the type produced by NewRow above.
                Return GetType(WLBERRowView)
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Enthält alle Felder der Feinstruktur WLBER zur Struktur VNRE
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class WLBERTable
            Inherits BaseTypes.P6.VNRE.WLBERView.WLBERTable

            ''' <summary>
            ''' Protected and empty; only Clone calls it here.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The parent is always the VNRE table.
            ''' </summary>
            Public Sub New(ByVal parentTable As VNREView.VNRETable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' A new WLBERTable keeps the clone's concrete type through InitClone.
                Return InitClone(New WLBERTable())
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Branches are tried in order, the first TypeOf match wins, and derived types
                ' match too. Example: a VNREView.VNRERowView with relation R reaches the second
                ' branch and yields a view below that row through R. Nothing gives the whole-table
                ' view and drops parentRelation.
                If (parentRow Is Nothing) Then
                    Return New WLBERView(Me)
                ElseIf (TypeOf parentRow Is VNREView.VNRERowView) Then
                    Return New WLBERView(DirectCast(parentRow, VNREView.VNRERowView), parentRelation)
                ElseIf (TypeOf parentRow Is VNREView.VNRETable.VNRERow) Then
                    Return New WLBERView(DirectCast(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                ElseIf (TypeOf parentRow Is WLBERRowView) Then
                    Return New WLBERView(DirectCast(parentRow, WLBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is WLBERRow) Then
                    Return New WLBERView(DirectCast(parentRow, WLBERRow), parentRelation)
                Else
                    ' Any other parent row type is passed to the base class.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Passes the new WLBERRow through InitRow before returning it.
                Return InitRow(New WLBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(WLBERRow)
                End Get
            End Property

            Public Class WLBERRow
                Inherits BaseTypes.P6.VNRE.WLBERView.WLBERTable.WLBERRow

                Public Sub New(ByVal table As WLBERTable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Sicht auf die Tabellen innerhalb der Klasse BaseTypes.P6.VNRE.WLBERView.WLBERRowView
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class WLBERRowView
            Inherits BaseTypes.P6.VNRE.WLBERView.WLBERRowView

            ''' <summary>
            ''' Built by WLBERView.NewRow with its view and typed row.
            ''' </summary>
            Public Sub New(ByVal container As WLBERView, ByVal innerRow As WLBERTable.WLBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
