' Supplies GUI-ready view, table, row and row-view classes for three table levels of PO.XDOC.
' _PAIN_PAIN and _RELA_RELA are built under an XDOCView.XDOCTable, and _PAIN_PAINST01 is built
' under a _PAIN_PAINTable. Each table builds its child tables in CreateChildTables, and Clone
' passes a blank instance to InitClone. In CreateView, each table picks the view constructor that
' matches the run-time type of the parent row. Each view wraps inner rows in its own row view
' through NewRow, and RowType on a view or table names the class its NewRow produces.
Imports System
Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Helpers
Imports ObroFen.Data.Specialized
Imports ObroFen.BusinessLogic

Imports PO7Classes
Imports System.Data.SqlClient
Imports System.Windows
Imports namespace_helper

Namespace PO.XDOC

#Region "PAIN_PAINView"


    ''' <summary>
    ''' Has no document constructor: views over the table alone come from _PAIN_PAINTable.CreateView
    ''' through New(mt) when no parent row is given.
    ''' </summary>
    Public Class _PAIN_PAINView
        Inherits BaseTypes.PO.XDOC._PAIN_PAINView

        Public Sub New(mt As _PAIN_PAINView._PAIN_PAINTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This overload and the next three cover a parent XDOC row view or row and a parent
        ''' _PAIN_PAIN row view or row, each paired with the relation to follow.
        ''' </summary>
        Public Sub New(parentRow As XDOCView.XDOCRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException for any inner row that is not a _PAIN_PAINRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New _PAIN_PAINRowView(Me, CType(innerRow, _PAIN_PAINTable._PAIN_PAINRow))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(_PAIN_PAINRowView)
            End Get
        End Property

        Public Class _PAIN_PAINTable
            Inherits BaseTypes.PO.XDOC._PAIN_PAINView._PAIN_PAINTable

            ''' <summary>
            ''' Protected and empty: used here only by Clone, which hands the blank table to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The only public constructor needs the parent XDOC table, so this table is always
            ''' built beneath one.
            ''' </summary>
            Public Sub New(parentTable As XDOCView.XDOCTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New _PAIN_PAINTable)
            End Function

            ''' <summary>
            ''' Builds three child tables with this table as their parent, among them the
            ''' _PAIN_PAINST01 table; the instances are only held in locals, so the constructor call
            ''' is the whole effect of each line.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim painSt01Table As New _PAIN_PAINST01View._PAIN_PAINST01Table(Me)
                Dim userDataEnidberTable As New BaseTypes.PO.XDOC._PAIN_PAINView._PAIN_USERDATAENIDBERTable(Me)
                Dim userDataZuidberTable As New BaseTypes.PO.XDOC._PAIN_PAINView._PAIN_USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Tests run from no parent, to XDOC row view and row, to this level's own row view and
            ''' row. The first match picks the view constructor; for example, an XDOCRow parent
            ''' yields New _PAIN_PAINView(xdocRow, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New _PAIN_PAINView(Me)
                End If

                If TypeOf parentRow Is XDOCView.XDOCRowView Then
                    Return New _PAIN_PAINView(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
                End If

                If TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New _PAIN_PAINView(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                End If

                If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
                    Return New _PAIN_PAINView(CType(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)
                End If

                If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
                    Return New _PAIN_PAINView(CType(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)
                End If

                ' Parent rows of any other type, such as a _PAIN_PAINST01Row, go to the base
                ' CreateView unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new row is bound to this table and passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _PAIN_PAINRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_PAIN_PAINRow)
                End Get
            End Property

            Public Class _PAIN_PAINRow
                Inherits BaseTypes.PO.XDOC._PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow

                Public Sub New(table As _PAIN_PAINView._PAIN_PAINTable)
                    MyBase.New(table)
                End Sub
            End Class

        End Class

        ''' <summary>
        ''' Pairs one inner _PAIN_PAINRow with the _PAIN_PAINView that holds it; the view's NewRow
        ''' is where these are made.
        ''' </summary>
        Public Class _PAIN_PAINRowView
            Inherits BaseTypes.PO.XDOC._PAIN_PAINView._PAIN_PAINRowView

            Public Sub New(container As _PAIN_PAINView, innerRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class


    End Class

#End Region 'PAIN_PAINView

#Region "_PAIN_PAINST01View"
    ''' <summary>
    ''' One level below _PAIN_PAIN: its parent overloads accept a _PAIN_PAIN row view or row, or
    ''' another _PAIN_PAINST01 row view or row.
    ''' </summary>
    Public Class _PAIN_PAINST01View
        Inherits BaseTypes.PO.XDOC._PAIN_PAINST01View

        Public Sub New(mt As _PAIN_PAINST01View._PAIN_PAINST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _PAIN_PAINST01View._PAIN_PAINST01RowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException for any inner row that is not a _PAIN_PAINST01Row.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New _PAIN_PAINST01RowView(Me, CType(innerRow, _PAIN_PAINST01Table._PAIN_PAINST01Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(_PAIN_PAINST01RowView)
            End Get
        End Property

        Public Class _PAIN_PAINST01Table
            Inherits BaseTypes.PO.XDOC._PAIN_PAINST01View._PAIN_PAINST01Table

            ''' <summary>
            ''' Protected and empty: Clone uses it to get a blank table for InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Requires the parent _PAIN_PAINTable, so this table never exists outside one.
            ''' </summary>
            Public Sub New(parentTable As _PAIN_PAINView._PAIN_PAINTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New _PAIN_PAINST01Table)
            End Function

            ''' <summary>
            ''' Builds the single child table of this level with this table as its parent.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim lineFeedTable As New BaseTypes.PO.XDOC._PAIN_PAINST01View._PAIN_LINEFEEDTable(Me)
            End Sub

            ''' <summary>
            ''' Same dispatch as _PAIN_PAINTable.CreateView, one level down: a _PAIN_PAINRowView
            ''' parent yields New _PAIN_PAINST01View(rowView, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New _PAIN_PAINST01View(Me)
                End If

                If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)
                End If

                If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)
                End If

                If TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01RowView Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01RowView), parentRelation)
                End If

                If TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row Then
                    Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row), parentRelation)
                End If

                ' An XDOC row is not among the checks here, so it goes to the base implementation
                ' like any other unmatched type.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new row is bound to this table and passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _PAIN_PAINST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(_PAIN_PAINST01Row)
                End Get
            End Property

            Public Class _PAIN_PAINST01Row
                Inherits BaseTypes.PO.XDOC._PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row

                Public Sub New(table As _PAIN_PAINST01Table)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        Public Class _PAIN_PAINST01RowView
            Inherits BaseTypes.PO.XDOC._PAIN_PAINST01View._PAIN_PAINST01RowView

            Public Sub New(container As _PAIN_PAINST01View, innerRow As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
                MyBase.New(container, innerRow)
            End Sub

        End Class
    End Class


#End Region '_PAIN_PAINST01View

#Region "_RELA_RELAView"

    ''' <summary>
    ''' Sits directly below an XDOC row alongside _PAIN_PAINView and follows the same constructor
    ''' pattern, with no document constructor.
    ''' </summary>
    Public Class _RELA_RELAView
        Inherits BaseTypes.PO.XDOC._RELA_RELAView

        Public Sub New(mt As _RELA_RELAView._RELA_RELATable)
            MyBase.New(mt)
        End Sub

        Public Sub New(parentRow As XDOCView.XDOCRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _RELA_RELAView._RELA_RELARowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType throws InvalidCastException for any inner row that is not a _RELA_RELARow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New _RELA_RELARowView(Me, CType(innerRow, _RELA_RELATable._RELA_RELARow))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(_RELA_RELARowView)
            End Get
        End Property

        Public Class _RELA_RELATable
            Inherits BaseTypes.PO.XDOC._RELA_RELAView._RELA_RELATable

            ''' <summary>
            ''' Protected and empty: used here only by Clone, which hands the blank table to
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As XDOCView.XDOCTable)
                MyBase.New(parentTable)
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New _RELA_RELATable)
            End Function

            ''' <summary>
            ''' Builds seven child tables with this table as their parent; each constructor call is
            ''' the whole effect of its line.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim userDataZuidberTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_USERDATZUIDBERTable(Me)
                Dim userDataEnidberTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_USERDATAENIDBERTable(Me)
                Dim leftContextTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_LEFTCONTEXTTable(Me)
                Dim leftPKeyTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_LEFTPKEYTable(Me)
                Dim rightContextTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_RIGHTCONTEXTTable(Me)
                Dim rightPKeyTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_RIGHTPKEYTable(Me)
                Dim relationTable As New BaseTypes.PO.XDOC._RELA_RELAView._RELA_RELATIONTable(Me)
            End Sub

            ''' <summary>
            ''' No parent gives a view over this table alone; XDOC or _RELA_RELA rows and row views
            ''' give a view below that row through parentRelation. For example, a _RELA_RELARowView
            ''' parent yields New _RELA_RELAView(rowView, parentRelation), and any other type goes
            ''' to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New _RELA_RELAView(Me)
                End If

                If TypeOf parentRow Is XDOCView.XDOCRowView Then
                    Return New _RELA_RELAView(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
                End If

                If TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New _RELA_RELAView(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                End If

                If TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then
                    Return New _RELA_RELAView(CType(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
                End If

                If TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then
                    Return New _RELA_RELAView(CType(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' The new row is bound to this table and passed through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New _RELA_RELARow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(_RELA_RELARow)
                End Get
            End Property

            Public Class _RELA_RELARow
                Inherits BaseTypes.PO.XDOC._RELA_RELAView._RELA_RELATable._RELA_RELARow

                Public Sub New(table As _RELA_RELAView._RELA_RELATable)
                    MyBase.New(table)
                End Sub

            End Class

        End Class

        ''' <summary>
        ''' Pairs one inner _RELA_RELARow with its _RELA_RELAView container; the view's NewRow
        ''' builds these.
        ''' </summary>
        Public Class _RELA_RELARowView
            Inherits BaseTypes.PO.XDOC._RELA_RELAView._RELA_RELARowView

            Public Sub New(container As _RELA_RELAView, innerRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                MyBase.New(container, innerRow)
            End Sub

        End Class


    End Class

#End Region '_RELA_RELAView

End Namespace
