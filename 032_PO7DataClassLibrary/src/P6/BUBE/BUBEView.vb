' Three view families are defined here: BV_KTOBERView, BV_PAKSTBERView and FEGRUView. Each family
' has a view, a nested table that creates rows and views, a typed row, and a row view that pairs
' one table row with the view showing it. Each table's public constructor takes a parent
' BUBEView.BUBETable. Its CreateView picks a view constructor from the runtime type of the parent
' row, so a view can sit under a BUBE row, a BUBE row view, or a row of its own type. Rows made by
' a table's NewRow reach the view's NewRow(innerRow), which wraps them as row views, and the two
' RowType properties report exactly those two classes.
Imports ObroFen.ComponentModel

Namespace P6.BUBE

''' <summary>
''' View over a BV_KTOBERTable, built either on the table alone or from a parent row plus the
''' ModelRelation linking it; every constructor only forwards to the base view.
''' </summary>
Public Class BV_KTOBERView
    Inherits BaseTypes.P6.BUBE.BV_KTOBERView

    ''' <summary>
    ''' Used by BV_KTOBERTable.CreateView when the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_KTOBERTable)
        MyBase.New(mt)

    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in parameter type so CreateView can pass a
    ''' strongly typed cast; two take BUBE rows and two take rows of this same view, which lets
    ''' BV_KTOBER rows act as parents of BV_KTOBER views.
    ''' </summary>
    Public Sub New(ByVal parentRow As BUBEView.BUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BUBEView.BUBETable.BUBERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_KTOBERView.BV_KTOBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Returns True with no condition, as do the other two views in this namespace.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in a row view bound to this view; the CType throws InvalidCastException
    ''' unless innerRow is a BV_KTOBERRow, so rows from any other table cannot pass through here.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_KTOBERView.BV_KTOBERRowView(Me, CType(innerRow, BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow))
    End Function

    ''' <summary>
    ''' Must name the class that NewRow(innerRow) creates, the row view, not the table's row class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_KTOBERView.BV_KTOBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds BV_KTOBER rows; outside Clone it is always constructed with a parent
    ''' BUBEView.BUBETable.
    ''' </summary>
    Public Class BV_KTOBERTable
        Inherits BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As BUBEView.BUBETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The fresh instance comes from the protected constructor and so has no parent table;
        ''' whatever InitClone does with it decides the clone's state.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_KTOBERTable())
        End Function

        ''' <summary>
        ''' Constructs ten child tables in a fixed order, each given this table as its parent;
        ''' Sortier only ever holds the latest one, so this method keeps no references to them.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            'Ermöglicht die Angabe der Sorierung bei IMMER Abhängigen Tabellen
            Dim Sortier As Object = New BaseTypes.P6.BUBE.BV_KTOBERView.KTOSOLLBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.KTOHABENBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.BUBRUTTOBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.USTSLBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.USTBETRAGBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.USTKENSHBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.USTKTONRBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.KSTSOLLBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.KSTHABENBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_KTOBERView.BUNETTOBERTable(Me)
        End Sub

        ''' <summary>
        ''' Tests run in this order: Nothing, BUBE row view, BUBE row, this view's row view, this
        ''' table's row, and any other type goes to the base CreateView. For example, a
        ''' BUBEView.BUBETable.BUBERow parent fails the first two tests and yields New
        ''' BV_KTOBERView(row, parentRelation).
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' parentRelation is not used in this branch; the view is built on this table alone.
            If parentRow Is Nothing Then
                Return New BV_KTOBERView(Me)
            ElseIf TypeOf (parentRow) Is BUBEView.BUBERowView Then
                Return New BV_KTOBERView(CType(parentRow, BUBEView.BUBERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BUBEView.BUBETable.BUBERow Then
                Return New BV_KTOBERView(CType(parentRow, BUBEView.BUBETable.BUBERow), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_KTOBERView.BV_KTOBERRowView Then
                Return New BV_KTOBERView(CType(parentRow, BV_KTOBERView.BV_KTOBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow Then
                Return New BV_KTOBERView(CType(parentRow, BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow), parentRelation)
            Else
                ' Parent types not listed above are not rejected here; the base implementation
                ' decides the result.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Creates the typed row owned by this table and returns the result of InitRow on it.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_KTOBERTable.BV_KTOBERRow(Me))
        End Function

        ''' <summary>
        ''' Names the row class NewRow creates; the view's RowType names the row-view class instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_KTOBERTable.BV_KTOBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed row that adds only a constructor tying it to a BV_KTOBERTable.
        ''' </summary>
        Public Class BV_KTOBERRow
            Inherits BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow

            Public Sub New(ByVal table As BV_KTOBERView.BV_KTOBERTable)
                MyBase.New(table)

            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Pairs one BV_KTOBERRow with the BV_KTOBERView that shows it; instances come from the view's
    ''' NewRow(innerRow).
    ''' </summary>
    Public Class BV_KTOBERRowView
        Inherits BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERRowView

        Public Sub New(ByVal container As BV_KTOBERView, ByVal innerRow As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow)
            MyBase.New(container, innerRow)
        End Sub
    End Class
End Class

''' <summary>
''' Same shape as BV_KTOBERView, applied to BV_PAKSTBERTable and its rows; all constructors only
''' forward to the base view.
''' </summary>
Public Class BV_PAKSTBERView
    Inherits BaseTypes.P6.BUBE.BV_PAKSTBERView

    Public Sub New(ByVal mt As BV_PAKSTBERTable)
        MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As BUBEView.BUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BUBEView.BUBETable.BUBERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' The two self-typed constructors let a BV_PAKSTBER row or row view be the parent of another
    ''' BV_PAKSTBER view.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_PAKSTBERView.BV_PAKSTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The CType throws InvalidCastException unless innerRow is a BV_PAKSTBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New BV_PAKSTBERView.BV_PAKSTBERRowView(Me, CType(innerRow, BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BV_PAKSTBERView.BV_PAKSTBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Built under a BUBEView.BUBETable except when Clone uses the protected parameterless
    ''' constructor.
    ''' </summary>
    Public Class BV_PAKSTBERTable
        Inherits BaseTypes.P6.BUBE.BV_PAKSTBERView.BV_PAKSTBERTable

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As BUBEView.BUBETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The clone starts from an instance without a parent table and is finished by InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_PAKSTBERTable())
        End Function

        ''' <summary>
        ''' Ten child tables are constructed here in this exact order, each receiving this table as
        ''' its parent.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            'Ermöglicht die Angabe der Sorierung bei IMMER Abhängigen Tabellen
            Dim Sortier As Object = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAKTOSOLLBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAKTOHABENBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PABUBRUTTOBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAUSTSLBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAUSTBETRAGBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAUSTKENSHBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAUSTKTONRBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAKSTSOLLBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PAKSTHABENBERTable(Me)
            Sortier = New BaseTypes.P6.BUBE.BV_PAKSTBERView.PABUNETTOBERTable(Me)
        End Sub

        ''' <summary>
        ''' Same dispatch order as BV_KTOBERTable.CreateView; the two self-referencing branches
        ''' check the BV_PAKSTBER row view and row types.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_PAKSTBERView(Me)
            ElseIf TypeOf (parentRow) Is BUBEView.BUBERowView Then
                Return New BV_PAKSTBERView(CType(parentRow, BUBEView.BUBERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BUBEView.BUBETable.BUBERow Then
                Return New BV_PAKSTBERView(CType(parentRow, BUBEView.BUBETable.BUBERow), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_PAKSTBERView.BV_PAKSTBERRowView Then
                Return New BV_PAKSTBERView(CType(parentRow, BV_PAKSTBERView.BV_PAKSTBERRowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow Then
                Return New BV_PAKSTBERView(CType(parentRow, BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Returns the new typed row after InitRow, owned by this table.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New BV_PAKSTBERTable.BV_PAKSTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_PAKSTBERTable.BV_PAKSTBERRow)
            End Get
        End Property

        Public Class BV_PAKSTBERRow
            Inherits BaseTypes.P6.BUBE.BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow

            Public Sub New(ByVal table As BV_PAKSTBERView.BV_PAKSTBERTable)
                MyBase.New(table)

            End Sub

        End Class

    End Class

    ''' <summary>
    ''' Wraps one BV_PAKSTBERRow for a BV_PAKSTBERView; created by that view's NewRow(innerRow).
    ''' </summary>
    Public Class BV_PAKSTBERRowView
        Inherits BaseTypes.P6.BUBE.BV_PAKSTBERView.BV_PAKSTBERRowView

        Public Sub New(ByVal container As BV_PAKSTBERView, ByVal innerRow As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

''' <summary>
''' Follows the same pattern, but its table overrides no CreateChildTables, so no child tables are
''' built in this class.
''' </summary>
Public Class FEGRUView
    Inherits BaseTypes.P6.BUBE.FEGRUView

    Public Sub New(ByVal mt As FEGRUTable)
        MyBase.New(mt)

    End Sub

    Public Sub New(ByVal parentRow As BUBEView.BUBERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BUBEView.BUBETable.BUBERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The CType throws InvalidCastException unless innerRow is a FEGRURow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FEGRUView.FEGRURowView(Me, CType(innerRow, FEGRUView.FEGRUTable.FEGRURow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(FEGRUView.FEGRURowView)
        End Get
    End Property

    Public Class FEGRUTable
        Inherits BaseTypes.P6.BUBE.FEGRUView.FEGRUTable

        Protected Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parentTable As BUBEView.BUBETable)
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' The fresh instance has no parent table; InitClone completes the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FEGRUTable())
        End Function

        ''' <summary>
        ''' Nothing yields a view on this table alone; BUBE row view, BUBE row, FEGRU row view and
        ''' FEGRU row yield a relation-based view; any other parent type is passed to the base.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FEGRUView(Me)
            ElseIf TypeOf (parentRow) Is BUBEView.BUBERowView Then
                Return New FEGRUView(CType(parentRow, BUBEView.BUBERowView), parentRelation)
            ElseIf TypeOf (parentRow) Is BUBEView.BUBETable.BUBERow Then
                Return New FEGRUView(CType(parentRow, BUBEView.BUBETable.BUBERow), parentRelation)
            ElseIf TypeOf (parentRow) Is FEGRUView.FEGRURowView Then
                Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
            ElseIf TypeOf (parentRow) Is FEGRUView.FEGRUTable.FEGRURow Then
                Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Creates a FEGRURow owned by this table and returns what InitRow gives back.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New FEGRUTable.FEGRURow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRUTable.FEGRURow)
            End Get
        End Property

        Public Class FEGRURow
            Inherits BaseTypes.P6.BUBE.FEGRUView.FEGRUTable.FEGRURow

            Public Sub New(ByVal table As FEGRUView.FEGRUTable)
                MyBase.New(table)

            End Sub

        End Class
    End Class

    ''' <summary>
    ''' Pairs a FEGRURow with the FEGRUView showing it.
    ''' </summary>
    Public Class FEGRURowView
        Inherits BaseTypes.P6.BUBE.FEGRUView.FEGRURowView

        Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
            MyBase.New(container, innerRow)
        End Sub

    End Class

End Class

End Namespace
