' Specializes the generated MNGIDBER view, table, row and row-view base types that sit below the
' LKOS table, so the framework works with this file's subclasses. The table's NewRow creates
' MNGIDBERRow instances, and the view's NewRow wraps them in MNGIDBERRowView. CreateView builds an
' MNGIDBERView suited to the kind of parent row it receives. None of the row classes add
' behaviour.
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


Public Class MNGIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.MNGIDBERView

#Region "Konstruktoren"

    ''' <summary>
    ''' Used when a view spans the whole table rather than the children of one parent row.
    ''' </summary>
    Public Sub New(ByVal mt As MNGIDBERTable)
        MyBase.new(mt)
    End Sub

    ''' <summary>
    ''' Parent row constructors for an LKOS row view or LKOS row, and for a row view or row of
    ''' MNGIDBER itself, each with the relation handed to the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As MNGIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)

    End Sub

    Public Sub New(ByVal parentRow As MNGIDBERTable.MNGIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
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
    ''' innerRow is narrowed implicitly to MNGIDBERRow; a row of any other type makes the
    ''' constructor call fail at run time.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New MNGIDBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Must agree with the type NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(MNGIDBERRowView)
        End Get
    End Property

#End Region

#Region "Nested types"

    Public Class MNGIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.MNGIDBERView.MNGIDBERTable

#Region "Konstruktoren"

        ''' <summary>
        ''' Protected, so only Clone and subclasses can create an empty, unparented table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
            MyBase.new(parentTable)
        End Sub

#End Region

#Region "Overrides"

        ''' <summary>
        ''' Returns whatever InitClone makes of a new, empty table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New MNGIDBERTable())

        End Function

        ''' <summary>
        ''' Returns an unparented view for Nothing, a parented view for each recognized row type in
        ''' the order tested, and the base result for anything else.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then
                Return New MNGIDBERView(Me)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSRowView Then
                Return New MNGIDBERView(CType(parentRow, LKOSView.LKOSRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is LKOSView.LKOSTable.LKOSRow Then
                Return New MNGIDBERView(CType(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
            ElseIf TypeOf (parentRow) Is MNGIDBERRowView Then
                Return New MNGIDBERView(CType(parentRow, MNGIDBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is MNGIDBERTable.MNGIDBERRow Then
                Return New MNGIDBERView(CType(parentRow, MNGIDBERTable.MNGIDBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If

        End Function

        ''' <summary>
        ''' The new row goes through InitRow before it is handed back.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return MyBase.InitRow(New MNGIDBERTable.MNGIDBERRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MNGIDBERTable.MNGIDBERRow)
            End Get
        End Property

#End Region

#Region "Nested types"

        Public Class MNGIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.MNGIDBERView.MNGIDBERTable.MNGIDBERRow

#Region "Konstruktoren"

            Public Sub New(ByVal table As MNGIDBERTable)
                MyBase.new(table)
            End Sub

#End Region

        End Class

#End Region

    End Class

    ''' <summary>
    ''' Has no members beyond its constructor.
    ''' </summary>
    Public Class MNGIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.LKOS.MNGIDBERView.MNGIDBERRowView

#Region "Konstruktoren"

        Public Sub New(ByVal container As MNGIDBERView, ByVal innerRow As MNGIDBERTable.MNGIDBERRow)
            MyBase.New(container, innerRow)

        End Sub

#End Region


    End Class

#End Region

End Class

End Namespace
