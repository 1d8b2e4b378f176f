' Defines the top-level view, table, row and row-view classes of the SREC document. SRECDocument
' creates an SRECView, whose constructor makes a new SRECTable bound to that document. That table
' then builds its child tables, BUTYPBERTable among them, each with the SREC table as parent.
' Views wrap table rows in SRECRowView objects, and the table's CreateView always returns a new
' view over the whole table.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces
Imports PO7DataClassLibrary.P6.SREC
Imports ObroFen.ComponentModel
Imports ObroFen.Data.QueryModel
Namespace P6.SREC

    Public Class SRECView
        Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView

        ''' <summary>
        ''' Chains to the table overload, so each call creates a separate SRECTable for the document
        ''' instead of reusing one.
        ''' </summary>
        Public Sub New(ByVal document As SRECDocument)
            Me.new(new SRECTable(document))
        End Sub

        Public Sub New(mt As SRECTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Only rows of this same SREC type are accepted as parents; unlike the child views, there
        ''' is no overload for a row of another table.
        ''' </summary>
        Public Sub New(parentRow As SRECRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(parentRow As SRECTable.SRECRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New SRECRowView(Me, CType(innerRow, PO7DataClassLibrary.P6.SREC.SRECView.SRECTable.SRECRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PO7DataClassLibrary.P6.SREC.SRECView.SRECRowView)
            End Get
        End Property

        Public Class SRECTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.SRECTable

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(document as SRECDocument)
                MyBase.New(Document)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SRECTable())
            End Function

            ''' <summary>
            ''' Only the constructor calls matter here: the local just takes each new table in turn,
            ''' so whatever link a child keeps to this parent table is made inside the child's own
            ''' constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim childTable As Object
                ' BUTYPBERTable is this project's derived class, so its views use the typed
                ' CreateView dispatch; the next five entries are BaseTypes classes used as they
                ' are.
                childTable = New PO7DataClassLibrary.P6.SREC.BUTYPBERView.BUTYPBERTable(Me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.ADRSNRTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.AKFAMSLTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.FORMBRIEFTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.P14GRUIDTable(me)
                childTable = new PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.STANDORTTable(me)
                childTable = New SRECView.USERDATAENIDBERTable(me)
                childTable = New SRECView.USERDATZUIDBERTable(me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored: whatever parent is passed, the result is a new view over
            ''' this entire table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Return New SRECView(Me)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New SRECRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(PO7DataClassLibrary.P6.SREC.SRECView.SRECTable.SRECRow)
                End Get
            End Property

            Public Class SRECRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.SRECTable.SRECRow
                Public Sub New(table As PO7DataClassLibrary.P6.SREC.SRECView.SRECTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        Public Class SRECRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.SREC.SRECView.SRECRowView

            Public Sub New(container As PO7DataClassLibrary.P6.SREC.SRECView, innerRow As PO7DataClassLibrary.P6.SREC.SRECView.SRECTable.SRECRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
