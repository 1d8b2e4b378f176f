' Specializes the generated LKOSST03 view, table, row and row-view base types, which sit below the
' LKOS table, so that the table and view hand out this file's subclasses. CreateView maps a parent
' row, whether LKOS or LKOSST03, to the matching view constructor and otherwise defers to the
' base. Neither row class adds members; only the wiring between view, table and rows is fixed
' here.
Imports System.ComponentModel

Imports PO7DataAccessLayer.DAL
Imports PO7DataAccessLayer.Protokoll
Imports PO7DataAccessLayer.DAO
Imports PO7DataAccessLayer.BaseTypes

Imports ObroFen.Data
Imports ObroFen.Data.SQL
Imports ObroFen.Data.Specialized
Imports ObroFen.DataAccessLayer
Imports ObroFen.DataAccessLayer.DAO.Relations
Imports ObroFen.Definitions
Imports ObroFen.Logging

Namespace P6.LKOS


Public Class LKOSST03View
    Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST03View

#Region "Konstruktoren"

    ''' <summary>
    ''' Unfiltered view over the given table; CreateView chooses it when no parent row is given.
    ''' </summary>
    Public Sub New(ByVal mt As LKOSST03Table)
        MyBase.new(mt)
    End Sub

    ''' <summary>
    ''' Overloads for the four parent row types that CreateView recognizes; each passes the parent
    ''' and the relation straight to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSST03Table.LKOSST03Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

#End Region

#Region "Properties"

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Exposes each row as an LKOSST03RowView. The implicit conversion of innerRow to LKOSST03Row
    ''' throws at run time for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LKOSST03RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(LKOSST03RowView)
        End Get
    End Property

#End Region

#Region "Nested types"

    Public Class LKOSST03Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST03View.LKOSST03Table

#Region "Konstruktoren"

        ''' <summary>
        ''' Needed by Clone, which passes the new, empty table to InitClone.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
            MyBase.new(parentTable)
        End Sub

#End Region

#Region "Overrides"

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New LKOSST03Table())

        End Function

        ''' <summary>
        ''' Tests run in order: Nothing first, then LKOS row view, LKOS row, this row view and this
        ''' row. An unmatched type is handed to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then
                Return New LKOSST03View(Me)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSRowView Then
                Return New LKOSST03View(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSTable.LKOSRow Then
                Return New LKOSST03View(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST03RowView Then
                Return New LKOSST03View(CType(parentRow, LKOSST03RowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSST03Table.LKOSST03Row Then
                Return New LKOSST03View(CType(parentRow, LKOSST03Table.LKOSST03Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        ''' <summary>
        ''' NewRow and RowType must name the same row type.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return MyBase.InitRow(New LKOSST03Table.LKOSST03Row(Me))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LKOSST03Table.LKOSST03Row)
            End Get
        End Property

#End Region

#Region "Nested types"

        ''' <summary>
        ''' Row type that NewRow creates; its constructor binds it to the owning table.
        ''' </summary>
        Public Class LKOSST03Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST03View.LKOSST03Table.LKOSST03Row

#Region "Konstruktoren"

            Public Sub New(ByVal table As LKOSST03Table)
                MyBase.new(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Adds only a constructor typed to this file's view and row.
    ''' </summary>
    Public Class LKOSST03RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.LKOSST03View.LKOSST03RowView

#Region "Konstruktoren"

        Public Sub New(ByVal container As LKOSST03View, ByVal innerRow As LKOSST03Table.LKOSST03Row)
            MyBase.New(container, innerRow)

        End Sub

#End Region

    End Class

#End Region

End Class

End Namespace
