' Provides the concrete SORTNRBERView hierarchy: a view with its nested table, table row and row
' view. The table's CreateView builds a view from no parent, a GEBO parent or a SORTNRBER parent.
' The view's NewRow converts each table row into a SORTNRBERRowView. The RowType properties on
' view and table must match those factories.
Namespace P6.GEBO

Public Class SORTNRBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView

    ''' <summary>
    ''' Root view over the given table; this is the branch taken for a Nothing parent.
    ''' </summary>
    Public Sub New(ByVal mt As SORTNRBERView.SORTNRBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' GEBO row view as parent; the relation chooses which SORTNRBER rows appear.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Self-parenting form, so a SORTNRBER row view can own a SORTNRBER child view.
    ''' </summary>
    Public Sub New(ByVal parentRow As SORTNRBERView.SORTNRBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view form, but the parent is the bare SORTNRBER table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As SORTNRBERView.SORTNRBERTable.SORTNRBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' CType only accepts SORTNRBERRow; other inner rows raise InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New SORTNRBERView.SORTNRBERRowView(Me, CType(innerRow, SORTNRBERView.SORTNRBERTable.SORTNRBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(SORTNRBERView.SORTNRBERRowView)
        End Get
    End Property

    Public Class SORTNRBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView.SORTNRBERTable

        ''' <summary>
        ''' Clone uses this to get an empty table without a parent.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Creates the empty copy and lets InitClone fill it from this table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New SORTNRBERView.SORTNRBERTable)
        End Function

        ''' <summary>
        ''' First match wins in this order: Nothing, GEBO row view, GEBO row, SORTNRBER row view,
        ''' SORTNRBER row. A GEBORowView parent therefore goes to the second branch, and unknown
        ''' parents reach the base method.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then

                Return New SORTNRBERView(Me)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBORowView Then

                Return New SORTNRBERView(CType(parentRow, P6.GEBO.GEBOView.GEBORowView), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBOTable.GEBORow Then

                Return New SORTNRBERView(CType(parentRow, P6.GEBO.GEBOView.GEBOTable.GEBORow), parentRelation)

            ElseIf TypeOf (parentRow) Is SORTNRBERView.SORTNRBERRowView Then

                Return New SORTNRBERView(CType(parentRow, SORTNRBERView.SORTNRBERRowView), parentRelation)

            ElseIf TypeOf (parentRow) Is SORTNRBERView.SORTNRBERTable.SORTNRBERRow Then

                Return New SORTNRBERView(CType(parentRow, SORTNRBERView.SORTNRBERTable.SORTNRBERRow), parentRelation)

            Else

                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function

        ''' <summary>
        ''' Each new row belongs to this table and is prepared by InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return Me.InitRow(New SORTNRBERView.SORTNRBERTable.SORTNRBERRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SORTNRBERView.SORTNRBERTable.SORTNRBERRow)
            End Get
        End Property

        Public Class SORTNRBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView.SORTNRBERTable.SORTNRBERRow

            Public Sub New(ByVal table As SORTNRBERView.SORTNRBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Joins one SORTNRBERRow with its SORTNRBERView container.
    ''' </summary>
    Public Class SORTNRBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SORTNRBERView.SORTNRBERRowView

        Public Sub New(ByVal container As SORTNRBERView, ByVal innerRow As SORTNRBERView.SORTNRBERTable.SORTNRBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
