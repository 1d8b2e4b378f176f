' Specialises the SEKTBERView base classes with concrete view, table, row and row-view types. The
' table builds rows via NewRow and InitRow, and makes views via CreateView according to what kind
' of parent row it gets. The view turns each table row into a SEKTBERRowView. Its RowType values
' name those same classes.
Namespace P6.GEBO

Public Class SEKTBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SEKTBERView

    ''' <summary>
    ''' Whole-table view used when CreateView receives no parent row.
    ''' </summary>
    Public Sub New(ByVal mt As SEKTBERView.SEKTBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Child view under a GEBO row view, limited by the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Child view under a GEBO table row rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As SEKTBERView.SEKTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A SEKTBER table row may be the parent, so SEKTBER views can nest under SEKTBER rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As SEKTBERView.SEKTBERTable.SEKTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps the inner row for this view; any row type other than SEKTBERRow throws
    ''' InvalidCastException at the cast.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New SEKTBERView.SEKTBERRowView(Me, CType(innerRow, SEKTBERView.SEKTBERTable.SEKTBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(SEKTBERView.SEKTBERRowView)
        End Get
    End Property

    Public Class SEKTBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SEKTBERView.SEKTBERTable

        ''' <summary>
        ''' Empty parameterless form that Clone relies on.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The new table starts empty; InitClone copies this table's contents into it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New SEKTBERView.SEKTBERTable)
        End Function

        ''' <summary>
        ''' Nothing is tested first, so a missing parent always gives the root view. For example, a
        ''' SEKTBERRow parent passes three failed tests and uses the last constructor, and a parent
        ''' of any unlisted type is left to MyBase.CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If (parentRow Is Nothing) Then

                Return New SEKTBERView(Me)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBORowView Then

                Return New SEKTBERView(CType(parentRow, P6.GEBO.GEBOView.GEBORowView), parentRelation)

            ElseIf TypeOf (parentRow) Is GEBOView.GEBOTable.GEBORow Then

                Return New SEKTBERView(CType(parentRow, P6.GEBO.GEBOView.GEBOTable.GEBORow), parentRelation)

            ElseIf TypeOf (parentRow) Is SEKTBERView.SEKTBERRowView Then

                Return New SEKTBERView(CType(parentRow, SEKTBERView.SEKTBERRowView), parentRelation)

            ElseIf TypeOf (parentRow) Is SEKTBERView.SEKTBERTable.SEKTBERRow Then

                Return New SEKTBERView(CType(parentRow, SEKTBERView.SEKTBERTable.SEKTBERRow), parentRelation)

            Else

                Return MyBase.CreateView(parentRelation, parentRow)

            End If

        End Function

        ''' <summary>
        ''' InitRow runs on every new SEKTBERRow before the caller sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

            Return Me.InitRow(New SEKTBERView.SEKTBERTable.SEKTBERRow(Me))

        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SEKTBERView.SEKTBERTable.SEKTBERRow)
            End Get
        End Property

        Public Class SEKTBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SEKTBERView.SEKTBERTable.SEKTBERRow

            Public Sub New(ByVal table As SEKTBERView.SEKTBERTable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Row-level wrapper that ties a SEKTBERRow to the SEKTBERView holding it.
    ''' </summary>
    Public Class SEKTBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.GEBO.SEKTBERView.SEKTBERRowView

        Public Sub New(ByVal container As SEKTBERView, ByVal innerRow As SEKTBERView.SEKTBERTable.SEKTBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class

End Namespace
