' Defines concrete FEGRU view, table, row and row-view classes over the identically named base
' types, with nearly every member passing straight through to the base. The table's CreateView
' turns a parent row into a view by matching its runtime type against four known parent types. The
' view's NewRow wraps each FEGRURow in a FEGRURowView. The table's NewRow and Clone build their
' instances locally and finish them through InitRow and InitClone.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Data.Extensions
Imports PO7DataClassLibrary.BaseTypes.P6.DOVE
Imports PO7DataClassLibrary.General

Namespace P6.DOVE
    Public Class FEGRUView
        Inherits BaseTypes.P6.DOVE.FEGRUView

        ''' <summary>
        ''' View over mt with no parent; CreateView returns this form when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Child-view constructors pair a parent row with relation and forward both unchanged; this
        ''' one takes a DOVE row view, and the next takes a raw DOVE row.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' A FEGRU row or row view can also parent a FEGRU view.
        ''' </summary>
        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Returns True unconditionally.
        ''' </summary>
        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>
        ''' CType raises InvalidCastException for any row that is not a FEGRURow, so the wrapper is
        ''' only ever built around this table's rows.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Same class as the one NewRow(innerRow) produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

        Public Class FEGRUTable
            Inherits BaseTypes.P6.DOVE.FEGRUView.FEGRUTable

            ''' <summary>
            ''' Only Clone calls it in the code here; the implicit base parameterless constructor
            ''' still runs.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New(parentTable)
            End Sub

            ''' <summary>
            ''' Creating the FEGRUTable here keeps the clone's derived type; InitClone completes it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUTable())
            End Function

            ''' <summary>
            ''' The first matching test decides: Nothing gives a root view, each recognised parent
            ''' type goes to its own constructor with parentRelation, and any unrecognised row goes
            ''' to MyBase.CreateView. For example, a FEGRURow parent reaches the last ElseIf and
            ''' gets a view nested under that row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVERowView Then
                    Return New FEGRUView(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is DOVEView.DOVETable.DOVERow Then
                    Return New FEGRUView(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRURowView Then
                    Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRURow Then
                    Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' New rows are returned only after InitRow; their class matches RowType.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            Public Class FEGRURow
                Inherits BaseTypes.P6.DOVE.FEGRUView.FEGRUTable.FEGRURow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub
            End Class
        End Class

        ''' <summary>
        ''' Made by FEGRUView.NewRow, which pairs the view with one FEGRURow.
        ''' </summary>
        Public Class FEGRURowView
            Inherits BaseTypes.P6.DOVE.FEGRUView.FEGRURowView

            Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

    End Class
End Namespace
