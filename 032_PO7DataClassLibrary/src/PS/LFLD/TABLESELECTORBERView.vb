' Typed subclasses of the base TABLESELECTORBER view, table, row and row view.
' TABLESELECTORBERTable is created under an LFLDTable. When the framework asks it for a view,
' CreateView chooses among five constructors by the run-time type of the parent row and defers
' unknown types to the base class. The view then turns each table row into a
' TABLESELECTORBERRowView. Because Clone, NewRow and both RowType properties refer to the derived
' classes, objects created through this table keep these types.
Namespace PS.LFLD

Public Class TABLESELECTORBERView
    Inherits BaseTypes.PS.LFLD.TABLESELECTORBERView

    ''' <summary>
    ''' View over the whole table, chosen by CreateView when no parent row exists.
    ''' </summary>
    Public Sub New(ByVal mt As TABLESELECTORBERView.TABLESELECTORBERTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Parent is an LFLD row view; the overloads below take a raw LFLD row or a row of this own
    ''' table, and each forwards the relation unchanged.
    ''' </summary>
    Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Parent rows of this table's own types are accepted, letting one TABLESELECTORBER row be the
    ''' parent of a view over the same table.
    ''' </summary>
    Public Sub New(parentRow As TABLESELECTORBERView.TABLESELECTORBERRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Only TABLESELECTORBERRow instances are valid here; anything else makes DirectCast throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New TABLESELECTORBERView.TABLESELECTORBERRowView(Me, DirectCast(innerRow, TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(TABLESELECTORBERView.TABLESELECTORBERRowView)
        End Get
    End Property

    Public Class TABLESELECTORBERTable
        Inherits BaseTypes.PS.LFLD.TABLESELECTORBERView.TABLESELECTORBERTable

        ''' <summary>
        ''' Kept protected and empty for Clone, which needs an unattached instance.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As LFLDView.LFLDTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Because the empty instance is created here, InitClone returns a TABLESELECTORBERTable
        ''' rather than a base table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New TABLESELECTORBERView.TABLESELECTORBERTable())
        End Function

        ''' <summary>
        ''' Tests run in this order: Nothing, LFLD row view, LFLD row, own row view, own row. The
        ''' first match wins, and any remaining type goes to MyBase.CreateView. For example, a
        ''' TABLESELECTORBERTable.TABLESELECTORBERRow parent fails the first four checks and reaches
        ''' the last one.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New TABLESELECTORBERView(Me)
            ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                ' TypeOf has just matched, so TryCast cannot give Nothing; it only picks the
                ' overload at compile time.
                Return New TABLESELECTORBERView(TryCast(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                Return New TABLESELECTORBERView(TryCast(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf TypeOf parentRow Is TABLESELECTORBERView.TABLESELECTORBERRowView Then
                Return New TABLESELECTORBERView(TryCast(parentRow, TABLESELECTORBERView.TABLESELECTORBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow Then
                Return New TABLESELECTORBERView(TryCast(parentRow, TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow), parentRelation)
            End If

            ' Only non-null parents of an unrecognised type get here.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Returns a TABLESELECTORBERRow owned by this table once InitRow has run on it.
            Return InitRow(New TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Adds no members; it exists so that rows carry this derived type.
        ''' </summary>
        Public Class TABLESELECTORBERRow
            Inherits BaseTypes.PS.LFLD.TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow

            Public Sub New(ByVal table As TABLESELECTORBERView.TABLESELECTORBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class TABLESELECTORBERRowView
        Inherits BaseTypes.PS.LFLD.TABLESELECTORBERView.TABLESELECTORBERRowView

        Public Sub New(ByVal container As TABLESELECTORBERView, ByVal innerRow As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class


End Namespace
