' Supplies the concrete view, table, row and row-view classes for ABFR on top of the BaseTypes
' classes, mostly by forwarding constructors and fixing which subtype each factory returns. A
' document builds an ABFRView, which creates an ABFRTable. The table's NewRow yields ABFRRow
' instances, and the view's NewRow wraps each inner ABFRRow in an ABFRRowView. Each RowType
' property names the same type that the matching NewRow creates: the view pairs with the row view,
' and the table pairs with the row.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace P6.ABFR
    Public Class ABFRView
        Inherits BaseTypes.P6.ABFR.ABFRView

        ''' <summary>
        ''' Chains to the table constructor, so a view built from a document always gets its own new
        ''' ABFRTable.
        ''' </summary>
        Public Sub New(ByVal document As ABFRDocument)
            Me.New(New ABFRTable(document))
        End Sub

        Public Sub New(ByVal mt As ABFRTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Builds a view of ABFR rows related to a parent row through relation; either the row view
        ''' or the raw row is accepted.
        ''' </summary>
        Public Sub New(ByVal parentRow As ABFRRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ABFRTable.ABFRRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException if innerRow is not an ABFRRow, so this view
            ' wraps only rows created by ABFRTable.
            Return New ABFRRowView(Me, DirectCast(innerRow, ABFRTable.ABFRRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ABFRRowView)
            End Get
        End Property

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Enthält alle Felder der Feinstruktur ABFR zur Struktur ABFR
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class ABFRTable
            Inherits BaseTypes.P6.ABFR.ABFRView.ABFRTable

            ''' <summary>
            ''' Protected and empty; in this code only Clone uses it, handing the blank table to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As ABFRDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ABFRTable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The locals are never read again; each table is constructed with Me as parent,
                ' and that construction is the whole effect. The first four come from the sibling
                ' view files of this namespace, and the last two are nested in ABFRView.
                Dim bv_fltfldberTable As New BV_FLTFLDBERView.BV_FLTFLDBERTable(Me)
                Dim fegruTable As New FEGRUView.FEGRUTable(Me)
                Dim sortberTable As New SORTBERView.SORTBERTable(Me)
                Dim sortoptberTable As New SORTOPTBERView.SORTOPTBERTable(Me)

                Dim userdataenidberTable As New ABFRView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New ABFRView.USERDATZUIDBERTable(Me)

            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' Ignores parentRelation and parentRow and always returns a view over the whole
                ' table, unlike the child tables, which branch on the parent row type.
                Return New ABFRView(Me)

            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Routes the new row through InitRow, so callers receive an ABFRRow rather than
                ' the base row type.
                Return InitRow(New ABFRRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ABFRRow)
                End Get
            End Property

            Public Class ABFRRow
                Inherits BaseTypes.P6.ABFR.ABFRView.ABFRTable.ABFRRow

                Public Sub New(ByVal table As ABFRTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' ----------------------------------------------------------------------------------------------------
        ''' <summary>
        ''' Sicht auf die Tabellen innerhalb der Klasse BaseTypes.P6.ABFR.ABFRView.ABFRRowView
        ''' </summary>
        ''' ----------------------------------------------------------------------------------------------------
        Public Class ABFRRowView
            Inherits BaseTypes.P6.ABFR.ABFRView.ABFRRowView

            ''' <summary>
            ''' Pairs the owning view with its typed inner row; in this code ABFRView.NewRow is the
            ''' caller.
            ''' </summary>
            Public Sub New(ByVal container As ABFRView, ByVal innerRow As ABFRTable.ABFRRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
