' Supplies concrete FRMN view, table, row and row-view types over the base types, with nearly
' every member forwarding to its base. A view made from a document builds a new FRMNTable and
' wraps it. That table builds two user-data child tables, creates FRMNRow objects and returns
' views over itself, and the view wraps each inner FRMNRow in an FRMNRowView. Each RowType names
' the type its NewRow creates, so the two must change together.
Option Strict On
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Query
Imports ObroFen.Constants

Namespace G6.FRMN

    Public Class FRMNView

        Inherits PO7DataClassLibrary.BaseTypes.G6.FRMN.FRMNView

        ''' <summary>
        ''' Creates a new table for the document, and MyClass.New routes it to the table overload
        ''' below, so views made this way never share a table.
        ''' </summary>
        Public Sub New(ByVal document As FRMNDocument)
            MyClass.New(New FRMNView.FRMNTable(document))
        End Sub

        Public Sub New(ByVal mt As FRMNView.FRMNTable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As FRMNView.FRMNRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FRMNView.FRMNTable.FRMNRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast throws InvalidCastException for an inner row that comes from any other table
        ''' type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FRMNView.FRMNRowView(Me, DirectCast(innerRow, FRMNView.FRMNTable.FRMNRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FRMNRowView)
            End Get
        End Property

        Public Class FRMNTable

            Inherits PO7DataClassLibrary.BaseTypes.G6.FRMN.FRMNView.FRMNTable

            Protected Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal document As FRMNDocument)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Starts from an empty instance made by the protected parameterless constructor and
            ''' returns whatever InitClone gives back for it.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FRMNTable())
            End Function

            ''' <summary>
            ''' Constructs the two user-data tables with this table as parent. The locals are not
            ''' read again, so any link to this table is made by their constructors.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim userDataEnTable As New FRMNView.USERDATAENIDBERTable(Me)
                Dim userDataZuTable As New FRMNView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored: each call returns a new FRMNView over this same table.
            ''' </summary>
            Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New FRMNView(Me)
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FRMNRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FRMNRow)
                End Get
            End Property

            Public Class FRMNRow

                Inherits PO7DataClassLibrary.BaseTypes.G6.FRMN.FRMNView.FRMNTable.FRMNRow

                Public Sub New(ByVal table As FRMNTable)
                    MyBase.New(table)
                End Sub

            End Class
        End Class

        Public Class FRMNRowView

            Inherits PO7DataClassLibrary.BaseTypes.G6.FRMN.FRMNView.FRMNRowView

            Public Sub New(ByVal container As FRMNView, ByVal innerRow As FRMNView.FRMNTable.FRMNRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class

End Namespace
