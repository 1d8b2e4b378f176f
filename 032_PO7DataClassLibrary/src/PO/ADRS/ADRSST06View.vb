' Derives ADRSST06 view, table, row and row-view classes whose factory methods return the types
' declared here. The table lives under an ADRSView.ADRSTable and creates two child tables. One is
' the ADRSST06ST01Table from this library, so views made from that child also yield the derived
' classes. The other is a base INTBEA table. CreateView maps the runtime type of a parent row to a
' view constructor, and NewRow on the view and on the table produce ADRSST06RowView and
' ADRSST06Row.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports System.Xml.Serialization

Imports System.ComponentModel


Namespace PO.ADRS

    Public Class ADRSST06View
        Inherits BaseTypes.PO.ADRS.ADRSST06View

        ''' <summary>
        ''' Builds a view over the whole table; this is the constructor used when no parent row
        ''' exists.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST06View.ADRSST06Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Parent-bound overloads, taking an ADRS row or an ADRSST06 row in either row-view or raw
        ''' form together with the relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST06View.ADRSST06RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST06View.ADRSST06Table.ADRSST06Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' DirectCast throws InvalidCastException when innerRow is not an ADRSST06Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST06View.ADRSST06RowView(Me, DirectCast(innerRow, ADRSST06View.ADRSST06Table.ADRSST06Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSST06View.ADRSST06RowView)
            End Get
        End Property

        Public Class ADRSST06Table
            Inherits BaseTypes.PO.ADRS.ADRSST06View.ADRSST06Table

            ''' <summary>
            ''' Protected, so outside code must supply a parent table, while Clone can still start
            ''' from a blank instance.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return Me.InitClone(New ADRSST06View.ADRSST06Table)
            End Function

            ''' <summary>
            ''' Creates the derived ADRSST06ST01Table before the base INTBEA table, passing this
            ''' table to both.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim idt As ModelTable
                idt = New ADRSST06ST01View.ADRSST06ST01Table(Me)
                idt = New BaseTypes.PO.ADRS.ADRSST06View.INTBEATable(Me)
            End Sub

            ''' <summary>
            ''' The first matching test decides the view. For example, an ADRSView.ADRSRowView
            ''' passes the second test and yields a view on that row view and parentRelation. If no
            ''' test matches, the base class builds the view.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New ADRSST06View(Me)
                If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New ADRSST06View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New ADRSST06View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                If TypeOf parentRow Is ADRSST06View.ADRSST06RowView Then Return New ADRSST06View(CType(parentRow, ADRSST06View.ADRSST06RowView), parentRelation)
                If TypeOf parentRow Is ADRSST06View.ADRSST06Table.ADRSST06Row Then Return New ADRSST06View(CType(parentRow, ADRSST06View.ADRSST06Table.ADRSST06Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow receives a fresh ADRSST06Row owned by this table, and its result is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSST06View.ADRSST06Table.ADRSST06Row(Me))
            End Function

            ''' <summary>
            ''' Reports the raw row type that NewRow creates, as distinct from the view's row-view
            ''' type.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSST06View.ADRSST06Table.ADRSST06Row)
                End Get
            End Property

            Public Class ADRSST06Row
                Inherits BaseTypes.PO.ADRS.ADRSST06View.ADRSST06Table.ADRSST06Row
                Public Sub New(ByVal table As ADRSST06View.ADRSST06Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class
        Public Class ADRSST06RowView
            Inherits BaseTypes.PO.ADRS.ADRSST06View.ADRSST06RowView
            Public Sub New(ByVal container As ADRSST06View, ByVal innerRow As ADRSST06View.ADRSST06Table.ADRSST06Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
