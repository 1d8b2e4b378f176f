' Derives the ADRSST05 view, table, row and row-view types from their base versions so that the
' factory methods return these derived classes. The table hangs under an ADRSView.ADRSTable. Its
' CreateView chooses among the view's constructors by checking the parent row's runtime type. The
' view turns inner rows into ADRSST05RowView objects, and the table's NewRow produces ADRSST05Row
' objects. Two child tables, AMTKRZPER07 and AMTKRZBEA, both of the base types, are created under
' this table.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports System.Xml.Serialization

Imports System.ComponentModel


Namespace PO.ADRS

    Public Class ADRSST05View
        Inherits BaseTypes.PO.ADRS.ADRSST05View

        ''' <summary>
        ''' Root view over the table, used when there is no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST05View.ADRSST05Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Binds the view to a parent through a relation; the parent may be an ADRS row view or raw
        ''' ADRS row, or an ADRSST05 row view or raw ADRSST05 row.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST05View.ADRSST05RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST05View.ADRSST05Table.ADRSST05Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' DirectCast fails with InvalidCastException unless innerRow is an ADRSST05Row from this
        ''' file.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST05View.ADRSST05RowView(Me, DirectCast(innerRow, ADRSST05View.ADRSST05Table.ADRSST05Row))
        End Function

        ''' <summary>
        ''' The view reports the row-view type, while the table's RowType reports the raw row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSST05View.ADRSST05RowView)
            End Get
        End Property

        Public Class ADRSST05Table
            Inherits BaseTypes.PO.ADRS.ADRSST05View.ADRSST05Table

            ''' <summary>
            ''' Reached only from inside the class or derived classes, so Clone can make an empty
            ''' instance for InitClone to fill.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return Me.InitClone(New ADRSST05View.ADRSST05Table)
            End Function

            ''' <summary>
            ''' Creates both child tables in this order, passing this table to each constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim idt As ModelTable
                idt = New BaseTypes.PO.ADRS.ADRSST05View.AMTKRZPER07Table(Me)
                idt = New BaseTypes.PO.ADRS.ADRSST05View.AMTKRZBEATable(Me)
            End Sub

            ''' <summary>
            ''' Goes through the tests top to bottom. Given an ADRSST05RowView, the first three
            ''' tests fail and the fourth builds a view from that row view and parentRelation. An
            ''' unmatched row type is left to the base class.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New ADRSST05View(Me)
                If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New ADRSST05View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New ADRSST05View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                If TypeOf parentRow Is ADRSST05View.ADRSST05RowView Then Return New ADRSST05View(CType(parentRow, ADRSST05View.ADRSST05RowView), parentRelation)
                If TypeOf parentRow Is ADRSST05View.ADRSST05Table.ADRSST05Row Then Return New ADRSST05View(CType(parentRow, ADRSST05View.ADRSST05Table.ADRSST05Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' A new ADRSST05Row is created with this table as owner and passed through InitRow,
            ''' whose result is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSST05View.ADRSST05Table.ADRSST05Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSST05View.ADRSST05Table.ADRSST05Row)
                End Get
            End Property

            Public Class ADRSST05Row
                Inherits BaseTypes.PO.ADRS.ADRSST05View.ADRSST05Table.ADRSST05Row
                Public Sub New(ByVal table As ADRSST05View.ADRSST05Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class
        Public Class ADRSST05RowView
            Inherits BaseTypes.PO.ADRS.ADRSST05View.ADRSST05RowView
            Public Sub New(ByVal container As ADRSST05View, ByVal innerRow As ADRSST05View.ADRSST05Table.ADRSST05Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
