' Builds the EMAATTBER layer of concrete view, table, row and row-view classes over the base types
' of the same names, mostly by passing constructor arguments through. The view can stand alone
' over a table or hang under a DOVE row or an EMAATTBER row through a relation. The table's
' CreateView maps a parent row to the fitting view constructor. The view's NewRow wraps table rows
' as EMAATTBERRowView instances.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Extensions
Imports PO7DataClassLibrary.BaseTypes.P6.DOVE
Imports PO7DataClassLibrary.General

Namespace P6.DOVE
    Public Class EMAATTBERView
        Inherits BaseTypes.P6.DOVE.EMAATTBERView

        ''' <summary>
        ''' Standalone view over mt; CreateView uses it when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As EMAATTBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Constructors taking a parentRow and relation build a dependent view, and each passes
        ''' both arguments to the base unchanged; this one accepts a DOVE row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Self-parented form: a row of this same table, as row view or raw row, can be the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As EMAATTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As EMAATTBERTable.EMAATTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Always True, whatever the table or parent.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' The cast to EMAATTBERRow is strict: any other row class raises InvalidCastException
        ''' before a row view is made.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New EMAATTBERRowView(Me, CType(innerRow, EMAATTBERTable.EMAATTBERRow))
        End Function

        ''' <summary>
        ''' Names the class returned by NewRow(innerRow) above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(EMAATTBERRowView)
            End Get
        End Property

        Public Class EMAATTBERTable
            Inherits BaseTypes.P6.DOVE.EMAATTBERView.EMAATTBERTable

            ''' <summary>
            ''' Only Clone uses this parameterless form in the code here; the base parameterless
            ''' constructor still runs.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' A fresh EMAATTBERTable is made first so the copy has the derived type, and then
            ''' InitClone's result is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EMAATTBERTable())
            End Function

            ''' <summary>
            ''' Branches are tried in order, with the Nothing check first so that a missing parent
            ''' never reaches the TypeOf tests. A row that matches none of the four types is handed
            ''' to MyBase.CreateView. For example, an EMAATTBERRowView parent falls through three
            ''' tests and uses the fourth branch.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New EMAATTBERView(Me)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVERowView Then
                    Return New EMAATTBERView(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then
                    Return New EMAATTBERView(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf (parentRow) Is EMAATTBERRowView Then
                    Return New EMAATTBERView(CType(parentRow, EMAATTBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is EMAATTBERRow Then
                    Return New EMAATTBERView(CType(parentRow, EMAATTBERTable.EMAATTBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Returns the row only after InitRow has processed it; its class agrees with RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New EMAATTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(EMAATTBERRow)
                End Get
            End Property

            Public Class EMAATTBERRow
                Inherits BaseTypes.P6.DOVE.EMAATTBERView.EMAATTBERTable.EMAATTBERRow

                Public Sub New(ByVal table As EMAATTBERTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Created by EMAATTBERView.NewRow, pairing the container view with one EMAATTBERRow.
        ''' </summary>
        Public Class EMAATTBERRowView
            Inherits BaseTypes.P6.DOVE.EMAATTBERView.EMAATTBERRowView

            Public Sub New(ByVal container As EMAATTBERView, ByVal innerRow As EMAATTBERTable.EMAATTBERRow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
