' Provides the EMADESCRIPTIVEFILENAMEBER view, its nested table and row, and a row-view wrapper,
' each layered on the base type of the same name. Control enters mostly through the table:
' CreateView examines the parent row's runtime type and calls the view constructor that takes that
' type, and NewRow creates table rows through InitRow. The view then wraps those table rows in
' EMADESCRIPTIVEFILENAMEBERRowView objects through its NewRow override. Apart from type dispatch
' and casting, every member forwards to the base.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Extensions
Imports PO7DataClassLibrary.BaseTypes.P6.DOVE
Imports PO7DataClassLibrary.General

Namespace P6.DOVE
    Public Class EMADESCRIPTIVEFILENAMEBERView
        Inherits BaseTypes.P6.DOVE.EMADESCRIPTIVEFILENAMEBERView

        ''' <summary>
        ''' Top-level view over mt alone; CreateView picks it when no parent row is supplied.
        ''' </summary>
        Public Sub New(ByVal mt As EMADESCRIPTIVEFILENAMEBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Dependent view whose parent is a DOVE row view; relation goes to the base unchanged, as
        ''' it does in every parent-row overload below.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as above for a raw DOVE table row rather than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A view of this table may also be nested under one of its own rows, given either as the
        ''' row view or as the table row in the next overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As EMADESCRIPTIVEFILENAMEBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fixed True, independent of table, parent or relation.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' Only EMADESCRIPTIVEFILENAMEBERRow instances are valid here; any other ModelRowBase makes
        ''' CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New EMADESCRIPTIVEFILENAMEBERRowView(Me, CType(innerRow, EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow))
        End Function

        ''' <summary>
        ''' Kept equal to the type NewRow(innerRow) constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(EMADESCRIPTIVEFILENAMEBERRowView)
            End Get
        End Property

        Public Class EMADESCRIPTIVEFILENAMEBERTable
            Inherits BaseTypes.P6.DOVE.EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable

            ''' <summary>
            ''' Parameterless and protected, so outside code must supply a parent DOVE table; here
            ''' only Clone calls it, and the base parameterless constructor still runs.
            ''' </summary>
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' Normal construction path, attaching the table to a DOVE table through the base
            ''' constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' The derived instance is created first, so the object InitClone completes and returns
            ''' is an EMADESCRIPTIVEFILENAMEBERTable.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EMADESCRIPTIVEFILENAMEBERTable())
            End Function

            ''' <summary>
            ''' Checks run in order and stop at the first hit: Nothing gives a root view, and the
            ''' four recognised parent types each reach their matching constructor with
            ''' parentRelation. Anything else is passed to MyBase.CreateView. For example, a
            ''' DOVEView.DOVERowView parent takes the second branch without testing the rest.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New EMADESCRIPTIVEFILENAMEBERView(Me)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVERowView Then
                    Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then
                    Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf (parentRow) Is EMADESCRIPTIVEFILENAMEBERRowView Then
                    Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, EMADESCRIPTIVEFILENAMEBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is EMADESCRIPTIVEFILENAMEBERRow Then
                    Return New EMADESCRIPTIVEFILENAMEBERView(CType(parentRow, EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' The new row is routed through InitRow before being returned; RowType reports the
            ''' same class.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New EMADESCRIPTIVEFILENAMEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(EMADESCRIPTIVEFILENAMEBERRow)
                End Get
            End Property

            Public Class EMADESCRIPTIVEFILENAMEBERRow
                Inherits BaseTypes.P6.DOVE.EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow

                Public Sub New(ByVal table As EMADESCRIPTIVEFILENAMEBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Row-view wrapper linking one EMADESCRIPTIVEFILENAMEBERRow to its container view; it is
        ''' made by the view's NewRow(innerRow).
        ''' </summary>
        Public Class EMADESCRIPTIVEFILENAMEBERRowView
            Inherits BaseTypes.P6.DOVE.EMADESCRIPTIVEFILENAMEBERView.EMADESCRIPTIVEFILENAMEBERRowView

            Public Sub New(ByVal container As EMADESCRIPTIVEFILENAMEBERView, ByVal innerRow As EMADESCRIPTIVEFILENAMEBERTable.EMADESCRIPTIVEFILENAMEBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
