' Typed view over one model table, bundling a view, its nested table and row class, and a row-view
' wrapper that override base types with concrete ones. The table chooses a view constructor in
' CreateView according to the parent row's runtime type, and the view's NewRow wraps inner table
' rows in row views. CreateChildTables builds nine child tables, each constructed with this table.
' Typed rows come from the table's NewRow via InitRow, and Clone yields a parentless table holding
' only copied expressions and extended properties.
Namespace PW.AKTEFHG
Public Class BV_ADRSBERView
    Inherits BaseTypes.PW.AKTEFHG.BV_ADRSBERView


#Region "Standard Constructors"
    ''' <summary>
    ''' Root view over the entire table, chosen by CreateView when the parent row is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_ADRSBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Child views hang off a P5AKTE row view or plain P5AKTE row through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' A row of this same kind, as a row view or raw row, can also act as parent through a
    ''' relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_ADRSBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BV_ADRSBERTable.BV_ADRSBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

    ''' <summary>
    ''' Constant True for every instance.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
    ' End of Property

    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The cast throws InvalidCastException for any inner row that is not a BV_ADRSBERRow.
        Return New BV_ADRSBERRowView(Me, CType(innerRow, BV_ADRSBERTable.BV_ADRSBERRow))
    End Function
    ' End of Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' Gives the wrapper type produced by NewRow above rather than the table row type.
            Return GetType(BV_ADRSBERRowView)
        End Get
    End Property
    ' End of Property

    Public Class BV_ADRSBERTable
        Inherits BaseTypes.PW.AKTEFHG.BV_ADRSBERView.BV_ADRSBERTable
        ''' <summary>
        ''' Protected parameterless form used by Clone to get a table with no parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

#Region "Standard ModelTable Constructors"
        ''' <summary>
        ''' Public construction attaches the table to the supplied P5AKTE table.
        ''' </summary>
        Public Sub New(ByVal parentTable As PO7DataClassLibrary.PW.AKTEFHG.P5AKTEView.P5AKTETable)
            MyBase.New(parentTable)
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the parentless constructor; only expressions and extended
            ' properties are transferred in this method, not rows.
            Dim newTable As ObroFen.Data.ModelTable = New BV_ADRSBERTable()

            MyBase.Expressions.CopyTo(newTable.Expressions)
            ' Extended properties are reached through ModelRowContainer, so the new table is cast
            ' to that type first.
            MyBase.ExtendedProperties.CopyTo(CType(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)

            Return newTable
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Each of the nine child tables receives this table in its constructor; the local
            ' variables are not read again, so each line's effect lies in what that constructor
            ' does with the table.
            Dim childAdrsBer As New ADRSBERTable(Me)
            Dim childAdrsFktBer As New ADRSFKTBERTable(Me)
            Dim childAdrsSzBer As New ADRSSZBERTable(Me)
            Dim childAdrsRaBer As New ADRSRABERTable(Me)
            Dim childAdrsAngBer As New ADRSANGBERTable(Me)
            Dim childAdrsApBer As New ADRSAPBERTable(Me)
            Dim childAdrsPostartBer As New ADRSPOSTARTBERTable(Me)
            Dim childAdrsIdPaBer As New ADRSIDPABERTable(Me)
            Dim childRtAdrsKrzNameIdsBer As New RT_ADRSKRZNAMEIDSBERTable(Me)
        End Sub
        ' End of Sub

        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Checks run in order: Nothing first, then the two P5AKTE parent forms, then this
            ' type's own row view and row.
            If (parentRow Is Nothing) Then
                Return New BV_ADRSBERView(Me)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                Return New BV_ADRSBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
            ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                Return New BV_ADRSBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
            ElseIf TypeOf parentRow Is BV_ADRSBERRowView Then
                Return New BV_ADRSBERView(CType(parentRow, BV_ADRSBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow Then
                Return New BV_ADRSBERView(CType(parentRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow), parentRelation)
            Else
                ' Unrecognized parent types are left to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
        ' End of Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' InitRow prepares the new typed row before it reaches the caller.
            Return MyBase.InitRow(New BV_ADRSBERRow(Me))
        End Function
        ' End of Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_ADRSBERRow)
            End Get
        End Property
        ' End of Property

        Public Class BV_ADRSBERRow
            Inherits BaseTypes.PW.AKTEFHG.BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow


            Public Sub New(ByVal table As BV_ADRSBERTable)
                MyBase.New(table)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Wraps one inner BV_ADRSBERRow for this view; the view's NewRow creates these.
    ''' </summary>
    Public Class BV_ADRSBERRowView
        Inherits BaseTypes.PW.AKTEFHG.BV_ADRSBERView.BV_ADRSBERRowView
        Public Sub New(ByVal container As BV_ADRSBERView, ByVal innerRow As BV_ADRSBERTable.BV_ADRSBERRow)
            MyBase.New(container, innerRow)
        End Sub


    End Class


End Class
End Namespace
