' Specializes the base ADRSST02 view, table, row and row-view types so that every factory method
' hands back the derived types declared here. A table built under an ADRSView.ADRSTable makes
' views through CreateView, which picks a view constructor by the runtime type of the parent row.
' The view then wraps each inner row in an ADRSST02RowView through NewRow. Table rows come from
' the table's NewRow, and clones start from the protected parameterless constructor. One child
' table, an AMTKRZ table, is created under this table.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports System.Xml.Serialization

Imports System.ComponentModel


Namespace PO.ADRS

    Public Class ADRSST02View
        Inherits BaseTypes.PO.ADRS.ADRSST02View

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; CreateView uses this one when it
        ''' is given Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST02View.ADRSST02Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' The other overloads bind the view to a parent row through a relation, taking either the
        ''' row-view or the raw row form of an ADRS row or of this view's own row.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST02View.ADRSST02RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST02View.ADRSST02Table.ADRSST02Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Wraps an inner row in this file's row view; DirectCast throws InvalidCastException if
        ''' the inner row is not an ADRSST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST02View.ADRSST02RowView(Me, DirectCast(innerRow, ADRSST02View.ADRSST02Table.ADRSST02Row))
        End Function

        ''' <summary>
        ''' Names the same type that NewRow produces, so both stay in step.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSST02View.ADRSST02RowView)
            End Get
        End Property

        Public Class ADRSST02Table
            Inherits BaseTypes.PO.ADRS.ADRSST02View.ADRSST02Table

            ''' <summary>
            ''' Lets Clone create a blank table that has no parent table.
            ''' </summary>
            Protected Sub New()
            End Sub
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return Me.InitClone(New ADRSST02View.ADRSST02Table)
            End Function

            ''' <summary>
            ''' Creates the single child table and passes this table to its constructor.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim idt As ModelTable
                idt = New BaseTypes.PO.ADRS.ADRSST02View.AMTKRZTable(Me)
            End Sub

            ''' <summary>
            ''' The checks run in order and the first match wins. For example, a raw
            ''' ADRSView.ADRSTable.ADRSRow fails the Nothing test and the row-view test, then
            ''' matches the third check, which gives a view bound to that row and parentRelation.
            ''' Any other row type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New ADRSST02View(Me)
                If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New ADRSST02View(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New ADRSST02View(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                If TypeOf parentRow Is ADRSST02View.ADRSST02RowView Then Return New ADRSST02View(CType(parentRow, ADRSST02View.ADRSST02RowView), parentRelation)
                If TypeOf parentRow Is ADRSST02View.ADRSST02Table.ADRSST02Row Then Return New ADRSST02View(CType(parentRow, ADRSST02View.ADRSST02Table.ADRSST02Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Returns what InitRow gives back for a new ADRSST02Row owned by this table.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSST02View.ADRSST02Table.ADRSST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSST02View.ADRSST02Table.ADRSST02Row)
                End Get
            End Property

            Public Class ADRSST02Row
                Inherits BaseTypes.PO.ADRS.ADRSST02View.ADRSST02Table.ADRSST02Row
                Public Sub New(ByVal table As ADRSST02View.ADRSST02Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class
        Public Class ADRSST02RowView
            Inherits BaseTypes.PO.ADRS.ADRSST02View.ADRSST02RowView
            Public Sub New(ByVal container As ADRSST02View, ByVal innerRow As ADRSST02View.ADRSST02Table.ADRSST02Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
