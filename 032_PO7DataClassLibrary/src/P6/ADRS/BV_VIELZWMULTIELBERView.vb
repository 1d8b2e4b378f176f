' Supplies the concrete view, table, row and row-view classes for BV_VIELZWMULTIELBER as thin
' subclasses of their BaseTypes counterparts. The table's CreateView chooses a view constructor
' from the runtime type of the parent row, or builds a parentless view when there is none. Rows
' come from the table's NewRow as BV_VIELZWMULTIELBERRow. The view's NewRow casts them back and
' wraps each one in a BV_VIELZWMULTIELBERRowView. CreateChildTables builds five child tables, each
' constructed with the table instance.
Namespace P6.ADRS

Public Class BV_VIELZWMULTIELBERView
    Inherits BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView

#Region "Constructors"
    Public Sub New(ByVal mt As BV_VIELZWMULTIELBERTable)
        ' This is the parentless view that CreateView returns when it gets no parent row.
        MyBase.New(CType(mt, BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable))
    End Sub

    '********Construction by ADRSView.ADRSRowView
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' The cast to the BaseTypes row-view type selects the base overload for an ADRS row-view
        ' parent.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSRowView), relation)
    End Sub

    '********Construction by ADRSView.ADRSTable.ADRSRow
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSTable.ADRSRow), relation)
    End Sub

    '********Construction by BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView
    Public Sub New(ByVal parentRow As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView), relation)
    End Sub

    '********Construction by BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow
    Public Sub New(ByVal parentRow As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        ' A row of this same type can act as parent, which allows a view of this class to sit
        ' beneath one of its own rows through the relation.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow), relation)
    End Sub
#End Region


#Region "Data Properties"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' True is returned unconditionally.
            Return True
        End Get
    End Property


#End Region

#Region "NewRow"

    '''<summary>
    ''' Factory method for creating BV_VIELZWMULTIELBERRowView matching to innerRow. 
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' Only a BV_VIELZWMULTIELBERRow survives this cast. A different row class throws
        ' InvalidCastException, and Nothing comes back as Nothing.
        Return New BV_VIELZWMULTIELBERRowView(Me, CType(innerRow, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' This agrees with the class that NewRow above constructs.
            Return GetType(BV_VIELZWMULTIELBERRowView)
        End Get
    End Property


#End Region

#Region "Table definition"

    ''' <summary>
    ''' This table hangs under an ADRS table and acts as the factory for this view's rows, child
    ''' tables and views.
    ''' </summary>
    Public Class BV_VIELZWMULTIELBERTable
        Inherits BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable

#Region "Constructors"
        ''' <summary>
        ''' Kept protected and parameterless so that Clone can make an empty instance with no parent
        ''' table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(CType(parentTable, BaseTypes.P6.ADRS.ADRSView.ADRSTable))
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone works on a new object of this derived table class, not of the BaseTypes
            ' table.
            Return MyBase.InitClone(New BV_VIELZWMULTIELBERTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' The five child tables are created in order, each with Me as the constructor
            ' argument. The locals are not used again, so whatever attaches them to this table
            ' happens inside those constructors.
            Dim vielzwmultiel1ber As New BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.VIELZWMULTIEL1BERTable(Me)
            Dim vielzwmultiel2ber As New BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.VIELZWMULTIEL2BERTable(Me)
            Dim vielzwmultiel3ber As New BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.VIELZWMULTIEL3BERTable(Me)
            Dim vielzwmultiel4ber As New BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.VIELZWMULTIEL4BERTable(Me)
            Dim vielzwmultiel5ber As New BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.VIELZWMULTIEL5BERTable(Me)
        End Sub


        '''<summary>
        ''' Factory method for creating BV_VIELZWMULTIELBERView matching to parentRow. 
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A Nothing parent yields a view over the whole table. Otherwise the type tests below
            ' run in order, and the first that passes picks the constructor; for example, an
            ' ADRSView.ADRSRowView parent is caught by the first test.
            If parentRow Is Nothing Then Return New BV_VIELZWMULTIELBERView(Me)
            '********Construction by ADRSView.ADRSRowView
            If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            '********Construction by ADRSView.ADRSTable.ADRSRow
            If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            '********Construction by BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView
            If TypeOf parentRow Is BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView), parentRelation)
            '********Construction by BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow
            If TypeOf parentRow Is BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow Then Return New BV_VIELZWMULTIELBERView(CType(parentRow, BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow), parentRelation)

            ' Any parent row class not tested above goes to the base implementation with both
            ' arguments unchanged.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Binding the new row to this table before InitRow is what produces the row type the
            ' view's NewRow cast expects.
            Return MyBase.InitRow(New BV_VIELZWMULTIELBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This must match the class created in NewRow above.
                Return GetType(BV_VIELZWMULTIELBERRow)
            End Get
        End Property


#Region "Rowtype specific field accessors"
        ''' <summary>
        ''' This class has no members of its own. Its type is what NewRow creates and what the
        ''' view's cast and the CreateView type test rely on.
        ''' </summary>
        Public Class BV_VIELZWMULTIELBERRow
            Inherits BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow

            Public Sub New(ByVal table As BV_VIELZWMULTIELBERTable)
                MyBase.New(table)
            End Sub
        End Class
#End Region
    End Class


#End Region

#Region "RowView definition"
    Public Class BV_VIELZWMULTIELBERRowView
        Inherits BaseTypes.P6.ADRS.BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERRowView

        Public Sub New(ByVal container As BV_VIELZWMULTIELBERView, ByVal innerRow As BV_VIELZWMULTIELBERView.BV_VIELZWMULTIELBERTable.BV_VIELZWMULTIELBERRow)
            ' The container view and the inner row are passed straight to the base row view.
            MyBase.New(container, innerRow)
        End Sub


#Region "Rowtype specific field accessors"


#End Region

    End Class
#End Region


End Class
#Region "Targets"
End Namespace 'PO7DataClassLibrary.P6.ADRS
#End Region
