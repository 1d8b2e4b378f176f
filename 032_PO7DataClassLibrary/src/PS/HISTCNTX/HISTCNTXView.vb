' Specializes the HISTCNTX root level of the PS.HISTCNTX document: a HISTCNTXDocument builds a
' HISTCNTXView, which creates its own HISTCNTXTable for that document. The table creates five
' child tables, including the GUI subclasses for HISTCNTXST01 and HISTCNTXST02, and builds rows
' through NewRow. It always answers CreateView with a parentless view over itself. The view wraps
' each inner row in a HISTCNTXRowView.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PS.HISTCNTX

    Public Class HISTCNTXView
        Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXView

        ''' <summary>
        ''' Creates the root table for the document and chains to the table constructor, so each
        ''' call yields a new table.
        ''' </summary>
        Public Sub New(ByVal document As HISTCNTXDocument)
            Me.New(New HISTCNTXTable(document))
        End Sub

        Public Sub New(ByVal mt As HISTCNTXTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' These parent-row overloads forward to the base view; the table's CreateView below does
        ''' not call them.
        ''' </summary>
        Public Sub New(ByVal parentRow As HISTCNTXRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HISTCNTXTable.HISTCNTXRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' DirectCast demands a HISTCNTXRow; any other type throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HISTCNTXRowView(Me, DirectCast(innerRow, HISTCNTXTable.HISTCNTXRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(HISTCNTXRowView)
            End Get
        End Property

        Public Class HISTCNTXTable
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXView.HISTCNTXTable

            ''' <summary>
            ''' Parameterless, so Clone can make an instance without a document.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As HISTCNTXDocument)
                MyBase.New(document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HISTCNTXTable())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' The two sub-level tables use this library's subclasses, so their views and rows
                ' are GUI-ready. The other three are named through HISTCNTXView or the
                ' base-library namespace, and all five get Me as parent.
                Dim histcntxst01Table As New HISTCNTXST01View.HISTCNTXST01Table(Me)
                Dim histcntxst02Table As New HISTCNTXST02View.HISTCNTXST02Table(Me)
                Dim userdataenidberTable As New HISTCNTXView.USERDATAENIDBERTable(Me)
                Dim contextTable As New PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXView.CONTEXTTable(Me)
                Dim userdatzuidberTable As New HISTCNTXView.USERDATZUIDBERTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored: any relation or parent row, Nothing included, gives
                ' a new parentless view over this table.
                Return New HISTCNTXView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' New row bound to this table, passed through InitRow.
                Return InitRow(New HISTCNTXRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(HISTCNTXRow)
                End Get
            End Property

            Public Class HISTCNTXRow
                Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXView.HISTCNTXTable.HISTCNTXRow

                Public Sub New(ByVal table As HISTCNTXTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        Public Class HISTCNTXRowView
            Inherits PO7DataClassLibrary.BaseTypes.PS.HISTCNTX.HISTCNTXView.HISTCNTXRowView

            Public Sub New(ByVal container As HISTCNTXView, ByVal innerRow As HISTCNTXTable.HISTCNTXRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
