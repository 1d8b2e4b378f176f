' Typed subclasses of the base DESCLFLDPKEY view, table, row and row view, so that the objects the
' framework creates for this table are these derived classes. The table is built under an
' LFLDTable parent. When asked for a view, CreateView picks the view constructor that matches the
' run-time type of the parent row. The view then wraps each inner table row in a
' DESCLFLDPKEYRowView through its NewRow. RowType on the view and on the table return the same
' derived row classes that their NewRow methods build.
Namespace PS.LFLD

Public Class DESCLFLDPKEYView
    Inherits BaseTypes.PS.LFLD.DESCLFLDPKEYView

    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView takes this path when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As DESCLFLDPKEYView.DESCLFLDPKEYTable)
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' The four parent overloads differ only in the static type of the parent, which picks the base
    ''' constructor overload; each passes the relation through unchanged.
    ''' </summary>
    Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A parent row of this same table type is accepted as well, so a view can hang under another
    ''' DESCLFLDPKEY row through a relation.
    ''' </summary>
    Public Sub New(parentRow As DESCLFLDPKEYView.DESCLFLDPKEYRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException for any row that is not a DESCLFLDPKEYRow, so inner
    ''' rows must be of the kind DESCLFLDPKEYTable.NewRow builds.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New DESCLFLDPKEYView.DESCLFLDPKEYRowView(Me, DirectCast(innerRow, DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DESCLFLDPKEYView.DESCLFLDPKEYRowView)
        End Get
    End Property

    Public Class DESCLFLDPKEYTable
        Inherits BaseTypes.PS.LFLD.DESCLFLDPKEYView.DESCLFLDPKEYTable

        ''' <summary>
        ''' Protected parameterless constructor used by Clone, which needs an instance built without
        ''' a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(parentTable As LFLDView.LFLDTable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Starts from a fresh parentless instance of this derived class and hands it to InitClone,
        ''' so the copy keeps the derived type rather than the base table type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New DESCLFLDPKEYView.DESCLFLDPKEYTable())
        End Function

        ''' <summary>
        ''' Checks run in order: Nothing gives a view over this table alone, each of the four known
        ''' parent row types gets its matching constructor, and any other non-null row falls through
        ''' to the base class. For example, a parent that is an LFLDTable.LFLDRow fails the
        ''' LFLDRowView test and is matched by the second TypeOf.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New DESCLFLDPKEYView(Me)
            ElseIf TypeOf parentRow Is LFLDView.LFLDRowView Then
                ' TryCast cannot yield Nothing here because the TypeOf test above just matched;
                ' the cast only selects the constructor overload at compile time.
                Return New DESCLFLDPKEYView(TryCast(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf TypeOf parentRow Is LFLDView.LFLDTable.LFLDRow Then
                Return New DESCLFLDPKEYView(TryCast(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf TypeOf parentRow Is DESCLFLDPKEYView.DESCLFLDPKEYRowView Then
                Return New DESCLFLDPKEYView(TryCast(parentRow, DESCLFLDPKEYView.DESCLFLDPKEYRowView), parentRelation)
            ElseIf TypeOf parentRow Is DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow Then
                Return New DESCLFLDPKEYView(TryCast(parentRow, DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Each new row is a DESCLFLDPKEYRow owned by this table and passed through InitRow before
        ''' it is returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow)
            End Get
        End Property

        Public Class DESCLFLDPKEYRow
            Inherits BaseTypes.PS.LFLD.DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow

            Public Sub New(ByVal table As DESCLFLDPKEYView.DESCLFLDPKEYTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    Public Class DESCLFLDPKEYRowView
        Inherits BaseTypes.PS.LFLD.DESCLFLDPKEYView.DESCLFLDPKEYRowView

        Public Sub New(ByVal container As DESCLFLDPKEYView, ByVal innerRow As DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class

End Class


End Namespace
