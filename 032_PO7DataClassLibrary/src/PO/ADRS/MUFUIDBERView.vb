' Derives the MUFUIDBER view, table, row and row-view classes so that the base factory points
' return the types defined here. The table is constructed under an ADRSView.ADRSTable. CreateView
' selects a view constructor from the runtime type of the parent row, the view's NewRow wraps
' inner rows as MUFUIDBERRowView, and the table's NewRow builds MUFUIDBERRow objects. No child
' tables are added beyond whatever the base class creates.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports System.Xml.Serialization

Imports System.ComponentModel


Namespace PO.ADRS

    Public Class MUFUIDBERView
        Inherits BaseTypes.PO.ADRS.MUFUIDBERView

        ''' <summary>
        ''' Unparented view, created when CreateView gets Nothing as the parent row.
        ''' </summary>
        Public Sub New(ByVal mt As MUFUIDBERView.MUFUIDBERTable)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Parent-bound overloads taking an ADRS row or a MUFUIDBER row, each in row-view or raw
        ''' form, plus the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As MUFUIDBERView.MUFUIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' DirectCast requires innerRow to be a MUFUIDBERRow; any other type throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New MUFUIDBERView.MUFUIDBERRowView(Me, DirectCast(innerRow, MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow))
        End Function

        ''' <summary>
        ''' Kept consistent with the row view that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(MUFUIDBERView.MUFUIDBERRowView)
            End Get
        End Property

        Public Class MUFUIDBERTable
            Inherits BaseTypes.PO.ADRS.MUFUIDBERView.MUFUIDBERTable

            ''' <summary>
            ''' Protected so that only Clone and derived code can make a table with no parent.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return Me.InitClone(New MUFUIDBERView.MUFUIDBERTable)
            End Function

            ''' <summary>
            ''' The first matching type test picks the view. For example, a MUFUIDBERRowView fails
            ''' the first three tests and is handled by the fourth. Any other type is handed to the
            ''' base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New MUFUIDBERView(Me)
                If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New MUFUIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New MUFUIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                If TypeOf parentRow Is MUFUIDBERView.MUFUIDBERRowView Then Return New MUFUIDBERView(CType(parentRow, MUFUIDBERView.MUFUIDBERRowView), parentRelation)
                If TypeOf parentRow Is MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow Then Return New MUFUIDBERView(CType(parentRow, MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Builds a MUFUIDBERRow owned by this table and returns it after InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                End Get
            End Property

            Public Class MUFUIDBERRow
                Inherits BaseTypes.PO.ADRS.MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow
                Public Sub New(ByVal table As MUFUIDBERView.MUFUIDBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class
        Public Class MUFUIDBERRowView
            Inherits BaseTypes.PO.ADRS.MUFUIDBERView.MUFUIDBERRowView
            Public Sub New(ByVal container As MUFUIDBERView, ByVal innerRow As MUFUIDBERView.MUFUIDBERTable.MUFUIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
