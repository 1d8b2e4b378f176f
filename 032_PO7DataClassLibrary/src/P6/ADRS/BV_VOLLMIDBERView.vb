' Provides the concrete BV_VOLLMIDBER view, table, row and row-view classes, each a subclass of
' its BaseTypes counterpart that forwards to the base class. The table's CreateView maps the
' runtime type of the parent row onto one of the view constructors. The view's NewRow wraps table
' rows in row views. Each table builds two child tables in CreateChildTables.
Namespace P6.ADRS

Public Class BV_VOLLMIDBERView
    Inherits BaseTypes.P6.ADRS.BV_VOLLMIDBERView

#Region "Constructors"
    Public Sub New(ByVal mt As BV_VOLLMIDBERTable)
        ' Used by CreateView for a view that has no parent row and so covers the whole table.
        MyBase.New(CType(mt, BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERTable))
    End Sub

    '********Construction by ADRSView.ADRSRowView
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' Casting to the BaseTypes type routes the call to the base overload for an ADRS row-view
        ' parent.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSRowView), relation)
    End Sub

    '********Construction by ADRSView.ADRSTable.ADRSRow
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSTable.ADRSRow), relation)
    End Sub

    '********Construction by BV_VOLLMIDBERView.BV_VOLLMIDBERRowView
    Public Sub New(ByVal parentRow As BV_VOLLMIDBERView.BV_VOLLMIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERRowView), relation)
    End Sub

    '********Construction by BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow
    Public Sub New(ByVal parentRow As BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        ' The parent may be a row of this same type, which gives a view nested under one of its
        ' own rows.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow), relation)
    End Sub
#End Region


#Region "Data Properties"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Fixed at True for every instance.
            Return True
        End Get
    End Property


#End Region

#Region "NewRow"

    '''<summary>
    ''' Factory method for creating BV_VOLLMIDBERRowView matching to innerRow. 
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' innerRow must be a BV_VOLLMIDBERRow. Any other class raises InvalidCastException, while
        ' Nothing yields a row view with no inner row.
        Return New BV_VOLLMIDBERRowView(Me, CType(innerRow, BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' This matches the class NewRow builds.
            Return GetType(BV_VOLLMIDBERRowView)
        End Get
    End Property


#End Region

#Region "Table definition"

    ''' <summary>
    ''' Built under an ADRS table, this class makes the BV_VOLLMIDBER rows, child tables and views.
    ''' </summary>
    Public Class BV_VOLLMIDBERTable
        Inherits BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERTable

#Region "Constructors"
        ''' <summary>
        ''' Clone needs a way to make an empty table with no parent, which is why this constructor
        ''' is protected and takes no parameters.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(CType(parentTable, BaseTypes.P6.ADRS.ADRSView.ADRSTable))
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The instance handed to InitClone has this derived type.
            Return MyBase.InitClone(New BV_VOLLMIDBERTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Both child tables get Me as their constructor argument, and nothing else is done
            ' with them here.
            Dim vollmidber As New BaseTypes.P6.ADRS.BV_VOLLMIDBERView.VOLLMIDBERTable(Me)
            Dim vollmbeaber As New BaseTypes.P6.ADRS.BV_VOLLMIDBERView.VOLLMBEABERTable(Me)
        End Sub


        '''<summary>
        ''' Factory method for creating BV_VOLLMIDBERView matching to parentRow. 
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' With no parent row the whole table is viewed. Otherwise the tests below are tried
            ' from top to bottom, and the first match chooses the constructor; for example, a
            ' BV_VOLLMIDBERRow parent ends at the last test.
            If parentRow Is Nothing Then Return New BV_VOLLMIDBERView(Me)
            '********Construction by ADRSView.ADRSRowView
            If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_VOLLMIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            '********Construction by ADRSView.ADRSTable.ADRSRow
            If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_VOLLMIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            '********Construction by BV_VOLLMIDBERView.BV_VOLLMIDBERRowView
            If TypeOf parentRow Is BV_VOLLMIDBERView.BV_VOLLMIDBERRowView Then Return New BV_VOLLMIDBERView(CType(parentRow, BV_VOLLMIDBERView.BV_VOLLMIDBERRowView), parentRelation)
            '********Construction by BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow
            If TypeOf parentRow Is BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow Then Return New BV_VOLLMIDBERView(CType(parentRow, BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow), parentRelation)

            ' A parent row of another class is passed on to the base implementation.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The new row is tied to this table before InitRow handles it.
            Return MyBase.InitRow(New BV_VOLLMIDBERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This agrees with the row class that NewRow creates.
                Return GetType(BV_VOLLMIDBERRow)
            End Get
        End Property


#Region "Rowtype specific field accessors"
        ''' <summary>
        ''' Has no members of its own. The view's cast and the CreateView type test depend on this
        ''' exact type.
        ''' </summary>
        Public Class BV_VOLLMIDBERRow
            Inherits BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow

            Public Sub New(ByVal table As BV_VOLLMIDBERTable)
                MyBase.New(table)
            End Sub
        End Class
#End Region
    End Class


#End Region

#Region "RowView definition"
    Public Class BV_VOLLMIDBERRowView
        Inherits BaseTypes.P6.ADRS.BV_VOLLMIDBERView.BV_VOLLMIDBERRowView

        Public Sub New(ByVal container As BV_VOLLMIDBERView, ByVal innerRow As BV_VOLLMIDBERView.BV_VOLLMIDBERTable.BV_VOLLMIDBERRow)
            ' This forwards the owning view and the wrapped row to the base row view.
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
