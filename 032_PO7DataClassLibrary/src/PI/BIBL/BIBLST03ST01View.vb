' Wraps the generic BIBLST03ST01 base types in concrete classes of this library: a view, a nested
' table with its row class, and a row view that pairs a view with one raw row. The table acts as
' factory for the rest. CreateView picks a view constructor from the runtime type of the parent
' row, NewRow makes raw rows, and the view's NewRow wraps each raw row in a row view tied to that
' view. A view can hang under a BIBLST03 row or under a row of its own type, so these views can
' nest inside each other. Constructors hand their arguments to the base class unchanged.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Generic

Namespace PI.BIBL

#Region "Index BIBLST03ST01View"

Public Class BIBLST03ST01View
    Inherits BaseTypes.PI.BIBL.BIBLST03ST01View
#Region "Constructors"
    'View erzeugt Tabelle mit int. View
    Public Sub New(ByVal mt As BIBLST03ST01View.BIBLST03ST01Table)
        MyBase.New(mt)
    End Sub
    'View erzeugt Tabelle mit int. View
    Public Sub New(ByVal parentRow As BaseTypes.PI.BIBL.BIBLST03View.BIBLST03RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit int. View
    Public Sub New(ByVal parentRow As BaseTypes.PI.BIBL.BIBLST03View.BIBLST03Table.BIBLST03Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal parentRow As BIBLST03ST01View.BIBLST03ST01RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    'View erzeugt Tabelle mit dieser View
    Public Sub New(ByVal parentRow As BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region 'Constructors

#Region "Methods"
#End Region 'Methods

#Region "IGUIModelObject implementation"
    ''' <summary>
    ''' Returns True unconditionally, whatever the parent row or contents of the view.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region 'IGUIModelObject implementation

#Region "Abstract interface implementierungen"
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' DirectCast throws InvalidCastException unless innerRow is a BIBLST03ST01Row or derives
        ' from it, so only rows from this table type can be wrapped here.
        Return New BIBLST03ST01RowView(Me, DirectCast(innerRow, BIBLST03ST01Table.BIBLST03ST01Row))
    End Function

    ''' <summary>
    ''' Names the row-view type; the table's RowType names the raw row type, one wrapping layer
    ''' below.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(BIBLST03ST01RowView)
        End Get
    End Property

#End Region 'Abstract interface implementierungen

#Region "class BIBLST03ST01Table"

    Public Class BIBLST03ST01Table
        Inherits BaseTypes.PI.BIBL.BIBLST03ST01View.BIBLST03ST01Table
#Region "Constructors"
        ''' <summary>
        ''' Builds an instance without a parent table; Clone relies on it so that the base InitClone
        ''' receives an object of this derived type.
        ''' </summary>
        Protected Sub New()
        End Sub
        Public Sub New(ByVal parentTable As BaseTypes.PI.BIBL.BIBLST03View.BIBLST03Table)
            MyBase.New(parentTable)
        End Sub
#End Region 'Constructors

#Region "Methods"
        Public Overrides Function Clone() As ModelTable
            Return MyBase.InitClone(New BIBLST03ST01Table())
        End Function

#End Region 'Methods

#Region "Abstract interface implementierungen"
        Protected Overrides Sub CreateChildTables()
            Dim tab As ModelTable = Nothing
            ' The single child table is built with this table passed in as its parent.
            tab = New BaseTypes.PI.BIBL.BIBLST03ST01View.CLASS_BERTable(Me)
        End Sub

        ''' <summary>
        ''' The parent row is tested against four types in turn, and the first test that matches
        ''' picks the constructor. With no parent row, the view is built straight on this table.
        ''' Example: a BIBLST03RowView parent yields a view built from that row view and
        ''' parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If (parentRow Is Nothing) Then
                Return New BIBLST03ST01View(Me)
            ElseIf (TypeOf (parentRow) Is BaseTypes.PI.BIBL.BIBLST03View.BIBLST03RowView) Then
                Return New BIBLST03ST01View(DirectCast(parentRow, BaseTypes.PI.BIBL.BIBLST03View.BIBLST03RowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is BaseTypes.PI.BIBL.BIBLST03View.BIBLST03Table.BIBLST03Row) Then
                Return New BIBLST03ST01View(DirectCast(parentRow, BaseTypes.PI.BIBL.BIBLST03View.BIBLST03Table.BIBLST03Row), parentRelation)
            ElseIf (TypeOf (parentRow) Is BIBLST03ST01View.BIBLST03ST01RowView) Then
                Return New BIBLST03ST01View(DirectCast(parentRow, BIBLST03ST01View.BIBLST03ST01RowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row) Then
                Return New BIBLST03ST01View(DirectCast(parentRow, BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row), parentRelation)
            End If
            ' Parent rows of any other type go to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' The row is bound to this table before InitRow receives it.
            Return MyBase.InitRow(New BIBLST03ST01Table.BIBLST03ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLST03ST01Table.BIBLST03ST01Row)
            End Get
        End Property

#End Region 'Abstract interface implementierungen

#Region "class BIBLST03ST01Row"

        Public Class BIBLST03ST01Row
            Inherits BaseTypes.PI.BIBL.BIBLST03ST01View.BIBLST03ST01Table.BIBLST03ST01Row
#Region "Constructors"
            Public Sub New(ByVal table As BIBLST03ST01Table)
                MyBase.New(table)
            End Sub
#End Region 'Constructors

        End Class 'BIBLST03ST01Row
#End Region 'class BIBLST03ST01Row

    End Class 'BIBLST03ST01Table
#End Region 'class BIBLST03ST01Table

#Region "class BIBLST03ST01RowView"

    Public Class BIBLST03ST01RowView
        Inherits BaseTypes.PI.BIBL.BIBLST03ST01View.BIBLST03ST01RowView
#Region "Constructors"
        ''' <summary>
        ''' Both the containing view and the raw row are required; the view's NewRow supplies them.
        ''' </summary>
        Public Sub New(ByVal container As BIBLST03ST01View, ByVal innerRow As BIBLST03ST01Table.BIBLST03ST01Row)
            MyBase.New(container, innerRow)
        End Sub
#End Region 'Constructors

#Region "Methods"
#End Region 'Methods

    End Class 'BIBLST03ST01RowView
#End Region 'class BIBLST03ST01RowView

End Class 'BIBLST03ST01View
#End Region 'Index BIBLST03ST01View
End Namespace 'PO7DataClassLibrary.PI.BIBL
