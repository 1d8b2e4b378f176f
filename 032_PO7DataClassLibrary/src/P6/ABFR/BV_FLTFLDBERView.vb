' Supplies the BV_FLTFLDBER level below ABFR: a view, a table whose parent is an ABFRTable, its
' row type and a row view. The table builds seven child tables straight from BaseTypes classes.
' CreateView picks the view constructor from the runtime type of the parent row. A view of this
' level can sit below an ABFR row or below another BV_FLTFLDBER row, and each of these parents can
' be passed either as the row view or as the raw row, which gives the four parent-row
' constructors.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.ABFR
    Public Class BV_FLTFLDBERView
        Inherits BaseTypes.P6.ABFR.BV_FLTFLDBERView

        ''' <summary>
        ''' Whole-table view without a parent row; CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_FLTFLDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Used for the part of BV_FLTFLDBER that belongs to one ABFR row, following relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As ABFRView.ABFRRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ABFRView.ABFRTable.ABFRRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a BV_FLTFLDBER view hang below a row of its own table, so relations inside this
        ''' level can be followed.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_FLTFLDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_FLTFLDBERTable.BV_FLTFLDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException for any inner row that is not a
            ' BV_FLTFLDBERRow.
            Return New BV_FLTFLDBERRowView(Me, DirectCast(innerRow, BV_FLTFLDBERTable.BV_FLTFLDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must agree with NewRow, which produces BV_FLTFLDBERRowView instances.
                Return GetType(BV_FLTFLDBERRowView)
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Enthält alle Felder der Feinstruktur BV_FLTFLDBER zur Struktur ABFR
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class BV_FLTFLDBERTable
            Inherits BaseTypes.P6.ABFR.BV_FLTFLDBERView.BV_FLTFLDBERTable

            ''' <summary>
            ''' Protected and empty; Clone is its only user here.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The parent is always the ABFR table; no other parent type is accepted.
            ''' </summary>
            Public Sub New(ByVal parentTable As ABFRView.ABFRTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_FLTFLDBERTable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' These are the BaseTypes classes themselves, not subclasses declared in this
                ' namespace as with the ABFR child tables. Each receives Me as parent, and the
                ' locals are not read again.
                Dim fltfldberTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.FLTFLDBERTable(Me)
                Dim filterinhbisTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.FILTERINHBISTable(Me)
                Dim filterinhidTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.FILTERINHIDTable(Me)
                Dim filterinhvonTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.FILTERINHVONTable(Me)
                Dim uabfrTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.UABFRTable(Me)
                Dim uabfrdialogTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.UABFRDIALOGTable(Me)
                Dim vergloperTable As New BaseTypes.P6.ABFR.BV_FLTFLDBERView.VERGLOPERTable(Me)

            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' Checks run top to bottom, the first TypeOf match wins, and TypeOf also matches
                ' derived types. Example: an ABFRView.ABFRRowView passed with relation R reaches
                ' the second branch and yields a view below that row through R. Nothing yields the
                ' whole-table view and drops parentRelation.
                If (parentRow Is Nothing) Then
                    Return New BV_FLTFLDBERView(Me)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRRowView) Then
                    Return New BV_FLTFLDBERView(DirectCast(parentRow, ABFRView.ABFRRowView), parentRelation)
                ElseIf (TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow) Then
                    Return New BV_FLTFLDBERView(DirectCast(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_FLTFLDBERRowView) Then
                    Return New BV_FLTFLDBERView(DirectCast(parentRow, BV_FLTFLDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_FLTFLDBERRow) Then
                    Return New BV_FLTFLDBERView(DirectCast(parentRow, BV_FLTFLDBERRow), parentRelation)
                Else
                    ' Any other parent row type, such as a row of an unrelated structure, is left
                    ' to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Returns a BV_FLTFLDBERRow after InitRow, matching RowType below.
                Return InitRow(New BV_FLTFLDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_FLTFLDBERRow)
                End Get
            End Property

            Public Class BV_FLTFLDBERRow
                Inherits BaseTypes.P6.ABFR.BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow

                Public Sub New(ByVal table As BV_FLTFLDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Sicht auf die Tabellen innerhalb der Klasse BaseTypes.P6.ABFR.BV_FLTFLDBERView.BV_FLTFLDBERRowView
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class BV_FLTFLDBERRowView
            Inherits BaseTypes.P6.ABFR.BV_FLTFLDBERView.BV_FLTFLDBERRowView

            ''' <summary>
            ''' Created by BV_FLTFLDBERView.NewRow, which supplies the view and the typed row.
            ''' </summary>
            Public Sub New(ByVal container As BV_FLTFLDBERView, ByVal innerRow As BV_FLTFLDBERTable.BV_FLTFLDBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
