' Supplies the GUI-side classes for BESCHRIDBER data under DOVE: a view, its table, the table's
' row and a row view, all derived from base-library types whose behaviour they mostly inherit.
' DOVETable creates BESCHRIDBERTable as one of its child tables. The table builds rows in NewRow
' and builds views in CreateView, which dispatches on the parent row's type. The view turns each
' inner table row into a BESCHRIDBERRowView, and the RowType properties report those same classes.
#Region "Option / Imports"

Option Strict On
Option Explicit On
Option Infer Off


Imports ObroFen.Data.Specialized
#End Region

Namespace P6.DOVE
    Public Class BESCHRIDBERView
        Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BESCHRIDBERView

#Region "Konstruktoren"

        ''' <summary>
        ''' Used by CreateView for a view without a parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BESCHRIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The parent may be a DOVE row view, a DOVE row, or a row view or row of this same table.
        ''' CreateView chooses among these by type.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BESCHRIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As BESCHRIDBERTable.BESCHRIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
#End Region

#Region "IsGUICompatible"
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property
#End Region

#Region "NewRow()"
        ''' <summary>
        ''' Presents an inner row through this view. The cast fails with InvalidCastException for
        ''' any row that is not a BESCHRIDBERRow, which is the type BESCHRIDBERTable.NewRow
        ''' produces.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BESCHRIDBERRowView(Me, CType(innerRow, BESCHRIDBERTable.BESCHRIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BESCHRIDBERRowView)
            End Get
        End Property

        Public Class BESCHRIDBERTable
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BESCHRIDBERView.BESCHRIDBERTable

#Region "Konstruktoren"

            ''' <summary>
            ''' Only Clone uses this parent-less constructor.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region "CloneTable()"

            ''' <summary>
            ''' InitClone completes a fresh BESCHRIDBERTable, so the copy stays this GUI subclass.
            ''' </summary>
            Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BESCHRIDBERTable())
            End Function

#End Region

#Region "CreateView()"

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' The type checks run in order, and the first match wins. Given a DOVERow, for
                ' example, the third branch casts it and builds a view scoped by parentRelation. A
                ' null parent yields a root view, and an unmatched type is left to the base class.
                If parentRow Is Nothing Then
                    Return New BESCHRIDBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BESCHRIDBERRowView Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, BESCHRIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BESCHRIDBERTable.BESCHRIDBERRow Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, BESCHRIDBERTable.BESCHRIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

#End Region

#Region "NewRow()"
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row is bound to this table and goes through InitRow before it is
                ' returned. Its type agrees with RowType.
                Return InitRow(New BESCHRIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BESCHRIDBERRow)
                End Get
            End Property
            Public Class BESCHRIDBERRow
                Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow

#Region "Konstruktor"

                Public Sub New(ByVal table As BESCHRIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class
#End Region

        End Class
        Public Class BESCHRIDBERRowView
            Inherits PO7DataClassLibrary.BaseTypes.P6.DOVE.BESCHRIDBERView.BESCHRIDBERRowView

            Public Sub New(container As BESCHRIDBERView, innerRow As BESCHRIDBERTable.BESCHRIDBERRow)
                MyBase.New(container, innerRow)
            End Sub
        End Class
#End Region

    End Class

End Namespace
