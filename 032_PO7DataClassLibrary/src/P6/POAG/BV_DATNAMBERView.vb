' Specializes the generated base types for one child data set under the POAG view: a view, its
' table, the table's row class and the row view that wraps such a row. The table creates rows, and
' through CreateView it picks the view constructor that fits the parent it receives. The view then
' turns each table row it is handed into a row view. CreateChildTables also builds three further
' tables with this table as their parent. Each RowType property names the class that the matching
' NewRow creates, so the two must be changed together.
Imports ObroFen.Data

Namespace P6.POAG
    Public Class BV_DATNAMBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.BV_DATNAMBERView

        ''' <summary>
        ''' Builds a view over the given table with no parent row; CreateView uses this when its
        ''' parentRow argument is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_DATNAMBERView.BV_DATNAMBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in parameter type, so a POAG or
        ''' BV_DATNAMBER row or row view can be passed without a cast; CreateView chooses among them
        ''' by the parent's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As POAGView.POAGRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As POAGView.POAGTable.POAGRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_DATNAMBERView.BV_DATNAMBERRowView,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow,
                       ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a row view owned by this view. DirectCast throws
        ''' InvalidCastException when innerRow is not a BV_DATNAMBERRow, so only rows of this table
        ''' may reach here.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_DATNAMBERView.BV_DATNAMBERRowView(Me, DirectCast(innerRow, BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow))
        End Function

        ''' <summary>
        ''' Must stay equal to the class that NewRow(innerRow) creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_DATNAMBERView.BV_DATNAMBERRowView)
            End Get
        End Property

        Public Class BV_DATNAMBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.BV_DATNAMBERView.BV_DATNAMBERTable

            ''' <summary>
            ''' Gives Clone an empty table with no parent for InitClone to fill.
            ''' </summary>
            Protected Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Usual construction path, which makes this table a child of a POAG table.
            ''' </summary>
            Public Sub New(ByVal parentTable As POAGView.POAGTable)
                MyBase.New(parentTable)
            End Sub


            ''' <summary>
            ''' InitClone receives a new, parentless instance of this same class, so the copy keeps
            ''' the derived type rather than the base type.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return MyBase.InitClone(New BV_DATNAMBERView.BV_DATNAMBERTable)
            End Function

            ''' <summary>
            ''' Each of the three tables is built with this table as its parent. The locals are
            ''' never read, so only the constructor calls have an effect.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim dATNAMBERTable As New BaseTypes.P6.POAG.BV_DATNAMBERView.DATNAMBERTable(Me)
                Dim dATVERZBERTable As New BaseTypes.P6.POAG.BV_DATNAMBERView.DATVERZBERTable(Me)
                Dim fRSTREGBERTable As New BaseTypes.P6.POAG.BV_DATNAMBERView.FRSTREGBERTable(Me)
            End Sub

            ''' <summary>
            ''' Tests the parent's runtime type in the order shown, and the first match wins. For
            ''' example, a POAGRow parent fails the first two tests, passes the third and yields a
            ''' view built from that row and parentRelation. Any other non-null type goes to the
            ''' base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                             ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row the view covers this table alone, and parentRelation is not
                ' used.
                If (parentRow Is Nothing) Then
                    Return New BV_DATNAMBERView(Me)
                ElseIf (TypeOf parentRow Is POAGView.POAGRowView) Then
                    Return New BV_DATNAMBERView(CType(parentRow, POAGView.POAGRowView), parentRelation)
                ElseIf (TypeOf parentRow Is POAGView.POAGTable.POAGRow) Then
                    Return New BV_DATNAMBERView(CType(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
                ElseIf (TypeOf parentRow Is BV_DATNAMBERView.BV_DATNAMBERRowView) Then
                    Return New BV_DATNAMBERView(CType(parentRow, BV_DATNAMBERView.BV_DATNAMBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow) Then
                    Return New BV_DATNAMBERView(CType(parentRow, BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Creates a row of the derived type, and InitRow prepares it before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Adds nothing to its base, but it gives NewRow and RowType a concrete type of this
            ''' class.
            ''' </summary>
            Public Class BV_DATNAMBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow

                Public Sub New(ByVal table As BV_DATNAMBERView.BV_DATNAMBERTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        ''' <summary>
        ''' Per-view wrapper around one BV_DATNAMBERRow; the view's NewRow(innerRow) creates these.
        ''' </summary>
        Public Class BV_DATNAMBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.POAG.BV_DATNAMBERView.BV_DATNAMBERRowView


            Public Sub New(ByVal container As BV_DATNAMBERView,
                       ByVal innerRow As BV_DATNAMBERView.BV_DATNAMBERTable.BV_DATNAMBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
