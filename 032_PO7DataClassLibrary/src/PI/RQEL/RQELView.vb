' Top of the PI.RQEL table tree. RQELDocument creates an RQELView, that view creates an RQELTable
' for the document, and the table builds its child tables, including the RQELST01 branch that
' leads to combo-box definitions. The view wraps raw RQEL rows in RQELRowView objects. The table's
' CreateView always returns a view over the whole table.
Imports ObroFen.Data

Namespace PI.RQEL


Public Class RQELView
    Inherits BaseTypes.PI.RQEL.RQELView

    ''' <summary>
    ''' Builds a fresh RQELTable for the document and roots the view at it.
    ''' RQELDocument.CreateMainRowContainer calls this, so each call there creates a new table.
    ''' </summary>
    Public Sub New(document As RQELDocument)
        Me.New(New RQELTable(document))
    End Sub

    Public Sub New(mt As RQELTable)
        MyBase.New(mt)
    End Sub

    Public Sub New(parentRow As RQELRowView, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As RQELTable.RQELRow, relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException for any row not created by RQELTable.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New RQELRowView(Me, DirectCast(innerRow, RQELTable.RQELRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(RQELRowView)
        End Get
    End Property

    Public Class RQELTable
        Inherits BaseTypes.PI.RQEL.RQELView.RQELTable

        Protected Sub New()
        End Sub

        Public Sub New(document As RQELDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ModelTable
            Return InitClone(New RQELTable())
        End Function

        ''' <summary>
        ''' Every child table is constructed with this table as parent. RQELST01Table is the
        ''' customized type, the two USERDAT tables are referenced through RQELView, and the key and
        ''' RECO id tables come from the base types.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim st01Children As New RQELST01View.RQELST01Table(Me)
            Dim userDatZuIdBer As New RQELView.USERDATZUIDBERTable(Me)
            Dim userDatAenIdBer As New RQELView.USERDATAENIDBERTable(Me)
            Dim stpjKeys As New BaseTypes.PI.RQEL.RQELView.STPJKEYTable(Me)
            Dim canaKeys As New BaseTypes.PI.RQEL.RQELView.CANAKEYTable(Me)
            Dim cubeKeys As New BaseTypes.PI.RQEL.RQELView.CUBEKEYTable(Me)
            Dim recoIds As New BaseTypes.PI.RQEL.RQELView.RECOIDTable(Me)
        End Sub

        ''' <summary>
        ''' Both arguments are ignored. As the root table it returns a view over the whole table
        ''' even when a parent row is supplied.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
            Return New RQELView(Me)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RQELRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(RQELRow)
            End Get
        End Property

        Public Class RQELRow
            Inherits BaseTypes.PI.RQEL.RQELView.RQELTable.RQELRow

            Public Sub New(table As RQELView.RQELTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class RQELRowView
        Inherits BaseTypes.PI.RQEL.RQELView.RQELRowView

        Public Sub New(container As RQELView, innerRow As RQELTable.RQELRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class

End Namespace
