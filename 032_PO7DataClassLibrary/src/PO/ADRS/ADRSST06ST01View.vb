' Supplies derived ADRSST06ST01 view, table, row and row-view classes that sit one level below
' ADRSST06. Their parent table is an ADRSST06View.ADRSST06Table, whose CreateChildTables builds
' this table. CreateView turns a parent row of the ADRSST06 or ADRSST06ST01 kind into a view bound
' to that row and a relation. The view wraps inner rows as ADRSST06ST01RowView, the table creates
' ADRSST06ST01Row objects, and one INTBEAVGART child table of the base type is created under this
' table.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PO.ADRS
Imports System.Xml.Serialization

Imports System.ComponentModel


Namespace PO.ADRS

    Public Class ADRSST06ST01View
        Inherits BaseTypes.PO.ADRS.ADRSST06ST01View

        ''' <summary>
        ''' Unparented view over the table; CreateView picks it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As ADRSST06ST01View.ADRSST06ST01Table)
            MyBase.New(mt)
        End Sub
        ''' <summary>
        ''' Unlike the sibling views under ADRS, the parent overloads here take ADRSST06 rows,
        ''' matching the ADRSST06Table parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST06View.ADRSST06RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST06View.ADRSST06Table.ADRSST06Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST06ST01View.ADRSST06ST01RowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' Converts a base row into this file's row view; an inner row of any other type makes
        ''' DirectCast throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New ADRSST06ST01View.ADRSST06ST01RowView(Me, DirectCast(innerRow, ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row))
        End Function

        ''' <summary>
        ''' Must agree with the row-view type that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ADRSST06ST01View.ADRSST06ST01RowView)
            End Get
        End Property

        Public Class ADRSST06ST01Table
            Inherits BaseTypes.PO.ADRS.ADRSST06ST01View.ADRSST06ST01Table

            ''' <summary>
            ''' Gives Clone a way to build a table without a parent.
            ''' </summary>
            Protected Sub New()
            End Sub
            ''' <summary>
            ''' The parent must be an ADRSST06Table, the table whose CreateChildTables calls this
            ''' constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSST06View.ADRSST06Table)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ModelTable
                Return Me.InitClone(New ADRSST06ST01View.ADRSST06ST01Table)
            End Function

            ''' <summary>
            ''' Creates the INTBEAVGART child table with this table as the constructor argument.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim idt As ModelTable
                idt = New BaseTypes.PO.ADRS.ADRSST06ST01View.INTBEAVGARTTable(Me)
            End Sub

            ''' <summary>
            ''' Tests are ordered and stop at the first match. A raw
            ''' ADRSST06View.ADRSST06Table.ADRSST06Row, for example, fails the Nothing and
            ''' ADRSST06RowView tests and is handled by the third line. Rows of any other type go to
            ''' MyBase.CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then Return New ADRSST06ST01View(Me)
                If TypeOf parentRow Is ADRSST06View.ADRSST06RowView Then Return New ADRSST06ST01View(CType(parentRow, ADRSST06View.ADRSST06RowView), parentRelation)
                If TypeOf parentRow Is ADRSST06View.ADRSST06Table.ADRSST06Row Then Return New ADRSST06ST01View(CType(parentRow, ADRSST06View.ADRSST06Table.ADRSST06Row), parentRelation)
                If TypeOf parentRow Is ADRSST06ST01View.ADRSST06ST01RowView Then Return New ADRSST06ST01View(CType(parentRow, ADRSST06ST01View.ADRSST06ST01RowView), parentRelation)
                If TypeOf parentRow Is ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row Then Return New ADRSST06ST01View(CType(parentRow, ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row), parentRelation)
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new ADRSST06ST01Row is owned by this table and returned through InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row)
                End Get
            End Property

            Public Class ADRSST06ST01Row
                Inherits BaseTypes.PO.ADRS.ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row
                Public Sub New(ByVal table As ADRSST06ST01View.ADRSST06ST01Table)
                    MyBase.New(table)
                End Sub
            End Class
        End Class
        Public Class ADRSST06ST01RowView
            Inherits BaseTypes.PO.ADRS.ADRSST06ST01View.ADRSST06ST01RowView
            Public Sub New(ByVal container As ADRSST06ST01View, ByVal innerRow As ADRSST06ST01View.ADRSST06ST01Table.ADRSST06ST01Row)
                MyBase.New(container, innerRow)
            End Sub
        End Class
    End Class
End Namespace
