' Adapts the BV_SECIDELView base hierarchy so that its view, table, row and row-view types are the
' concrete classes declared here. The table's CreateView picks a view constructor from the runtime
' type of the parent row. The table's NewRow makes rows that pass through InitRow, and the view's
' NewRow wraps each such table row in a BV_SECIDELRowView. CreateChildTables hangs eleven child
' tables under the table. Each RowType property reports exactly the type its matching factory
' creates, so the two must change together.
Namespace P6.GEBO

Public Class BV_SECIDELView
    Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView

    ''' <summary>
    ''' Root view over a whole table; CreateView returns this form when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As BV_SECIDELView.BV_SECIDELTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Builds a view below a GEBO parent reached through its row view, with the relation deciding
    ''' which child rows belong to it.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view form, but the GEBO parent is given as its bare table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A row of this same type can also be a parent, so a relation can lead from BV_SECIDEL back to
    ''' BV_SECIDEL.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_SECIDELView.BV_SECIDELRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The inner row is cast to BV_SECIDELRow, so a row from any other table makes CType throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_SECIDELView.BV_SECIDELRowView(Me, CType(innerRow, BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_SECIDELView.BV_SECIDELRowView)
        End Get
    End Property

    Public Class BV_SECIDELTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.BV_SECIDELTable


        ''' <summary>
        ''' Parameterless and protected so that Clone can build an empty instance without a parent
        ''' table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Only the empty new table is made here; InitClone then fills it from this one.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New BV_SECIDELView.BV_SECIDELTable)
        End Function

        ''' <summary>
        ''' Each child table is constructed with this table as its parent, one after another in the
        ''' order written.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim childTable As Object

            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.SECIDELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.MANKENNZELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.FAKTELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.ICDELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.BETRCDELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.WÄHRELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.UIDBEABERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.ABRCDELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.TAXANLELTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.KNDCODEBERTable(Me)
            childTable = New PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.KNDAKTIVCDBERTable(Me)

        End Sub

        ''' <summary>
        ''' Checks run top to bottom and the first match wins. For example, a GEBORow parent fails
        ''' the Nothing and GEBORowView tests and gets the constructor that takes a GEBORow, with
        ''' the same relation. Any other parent type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then

                Return New BV_SECIDELView(Me)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBORowView Then

                Return New BV_SECIDELView(CType(parentRow, P6.GEBO.GEBOView.GEBORowView), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBOTable.GEBORow Then

                Return New BV_SECIDELView(CType(parentRow, P6.GEBO.GEBOView.GEBOTable.GEBORow), parentRelation)

            ElseIf TypeOf (parentRow) Is BV_SECIDELView.BV_SECIDELRowView Then

                Return New BV_SECIDELView(CType(parentRow, BV_SECIDELView.BV_SECIDELRowView), parentRelation)

            ElseIf TypeOf (parentRow) Is BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow Then

                Return New BV_SECIDELView(CType(parentRow, BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow), parentRelation)

            Else

                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function

        ''' <summary>
        ''' The new row is bound to this table and passed through InitRow before it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return Me.InitRow(New BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow)
            End Get
        End Property

        Public Class BV_SECIDELRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow

            Public Sub New(ByVal table As BV_SECIDELView.BV_SECIDELTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    Public Class BV_SECIDELRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.BV_SECIDELView.BV_SECIDELRowView

        Public Sub New(ByVal container As BV_SECIDELView, ByVal innerRow As BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
