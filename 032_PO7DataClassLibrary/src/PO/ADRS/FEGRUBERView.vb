' Derives the FEGRUBER view, table, row and row-view types so that creation calls return these
' classes rather than their base versions. The table belongs under an ADRSView.ADRSTable. Its
' CreateView picks a view constructor from the parent row's runtime type, and the view wraps inner
' rows in FEGRUBERRowView. It overrides no CreateChildTables, so child tables come from the base
' class alone.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports System.Xml.Serialization

Imports System.ComponentModel


Namespace PO.ADRS

    Public Class FEGRUBERView
        Inherits BaseTypes.PO.ADRS.FEGRUBERView

        ''' <summary>
        ''' View over the whole table, chosen by CreateView for a Nothing parent row.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUBERView.FEGRUBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' The remaining constructors attach the view to a parent row and relation; the row may be
        ''' an ADRS or FEGRUBER row, as a row view or a raw row.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Wraps the inner row for this view; an inner row that is not a FEGRUBERRow makes
        ''' DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRUBERView.FEGRUBERRowView(Me, DirectCast(innerRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRUBERView.FEGRUBERRowView)
            End Get
        End Property

        Public Class FEGRUBERTable
            Inherits BaseTypes.PO.ADRS.FEGRUBERView.FEGRUBERTable

            ''' <summary>
            ''' Used by Clone to create an empty table without a parent.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return Me.InitClone(New FEGRUBERView.FEGRUBERTable)
            End Function

            ''' <summary>
            ''' Type tests run top to bottom. A FEGRUBERView.FEGRUBERTable.FEGRUBERRow, for
            ''' instance, passes only the last test and gives a view on that row and parentRelation.
            ''' An unmatched row is passed to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New FEGRUBERView(Me)
                If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New FEGRUBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New FEGRUBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                If TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
                If TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new FEGRUBERRow is given this table as owner, and InitRow's result is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New FEGRUBERView.FEGRUBERTable.FEGRUBERRow(Me))
            End Function

            ''' <summary>
            ''' Names the raw row type that NewRow creates; the view's RowType names the row-view
            ''' type instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                End Get
            End Property

            Public Class FEGRUBERRow
                Inherits BaseTypes.PO.ADRS.FEGRUBERView.FEGRUBERTable.FEGRUBERRow
                Public Sub New(ByVal table As FEGRUBERView.FEGRUBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class
        Public Class FEGRUBERRowView
            Inherits BaseTypes.PO.ADRS.FEGRUBERView.FEGRUBERRowView
            Public Sub New(ByVal container As FEGRUBERView, ByVal innerRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
