' Typed subclasses of the base LFldParameter view, table, row and row view. Unlike the LFLD child
' tables, this table is built from an LFLDDocument rather than a parent table. Its CreateView
' ignores both arguments and returns a view over the whole table. The view still has constructors
' taking a parent row and relation, and its NewRow wraps table rows as LFldParameterRowView.
Namespace PS.LFLD

Public Class LFldParameterView
    Inherits BaseTypes.PS.LFLD.LFldParameterView

    ''' <summary>
    ''' The only constructor that CreateView in this file calls; it gives a view over the entire
    ''' table.
    ''' </summary>
    Public Sub New(ByVal mt As LFldParameterView.LFldParameterTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Binds the view to a parent row through a relation; CreateView in this file never calls these
    ''' overloads.
    ''' </summary>
    Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFldParameterView.LFldParameterRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFldParameterView.LFldParameterTable.LFldParameterRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' innerRow must be an LFldParameterRow or DirectCast throws InvalidCastException;
    ''' LFldParameterTable.NewRow builds rows of that type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New LFldParameterView.LFldParameterRowView(Me, DirectCast(innerRow, LFldParameterView.LFldParameterTable.LFldParameterRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(LFldParameterView.LFldParameterRowView)
        End Get
    End Property

    Public Class LFldParameterTable
        Inherits BaseTypes.PS.LFLD.LFldParameterView.LFldParameterTable

        ''' <summary>
        ''' Protected and empty so Clone can build an instance with no document attached.
        ''' </summary>
        Protected Sub New()
        End Sub

        ''' <summary>
        ''' The table is tied to the document itself instead of to a parent table.
        ''' </summary>
        Public Sub New(document As LFLDDocument)
            MyBase.New(document)
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A fresh LFldParameterTable goes to InitClone, so the clone keeps the derived type.
            Return InitClone(New LFldParameterView.LFldParameterTable())
        End Function

        ''' <summary>
        ''' parentRelation and parentRow are not read: whatever the parent, the result is an
        ''' unparented view over this table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New LFldParameterView(Me)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Each new row is an LFldParameterRow owned by this table and passed through InitRow.
            Return InitRow(New LFldParameterView.LFldParameterTable.LFldParameterRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LFldParameterView.LFldParameterTable.LFldParameterRow)
            End Get
        End Property

        Public Class LFldParameterRow
            Inherits BaseTypes.PS.LFLD.LFldParameterView.LFldParameterTable.LFldParameterRow

            Public Sub New(ByVal table As LFldParameterView.LFldParameterTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class LFldParameterRowView
        Inherits BaseTypes.PS.LFLD.LFldParameterView.LFldParameterRowView

        Public Sub New(ByVal container As LFldParameterView, ByVal innerRow As LFldParameterView.LFldParameterTable.LFldParameterRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class


End Namespace
