' Defines the concrete view, table, row and row-view classes for BV_VGARTGR05BER, each a thin
' subclass of the matching BaseTypes class that forwards its work to the base class. Control
' usually starts at the table. CreateView picks a view constructor from the runtime type of the
' parent row. The view's NewRow wraps each inner BV_VGARTGR05BERRow in a BV_VGARTGR05BERRowView,
' and the table's NewRow creates those rows. Every constructor casts its arguments to the
' BaseTypes types, so the base overload with the same shape receives them, and CreateChildTables
' builds nine child tables for each table instance.
Namespace P6.ADRS

Public Class BV_VGARTGR05BERView
    Inherits BaseTypes.P6.ADRS.BV_VGARTGR05BERView

#Region "Constructors"
    ''' <summary>
    ''' Builds a view over the whole table with no parent row; CreateView takes this path when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_VGARTGR05BERTable)
        MyBase.New(CType(mt, BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable))
    End Sub

    '********Construction by ADRSView.ADRSRowView
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        ' The widening cast fixes which base constructor overload receives the parent row and the
        ' relation.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSRowView), relation)
    End Sub

    '********Construction by ADRSView.ADRSTable.ADRSRow
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.ADRSView.ADRSTable.ADRSRow), relation)
    End Sub

    '********Construction by BV_VGARTGR05BERView.BV_VGARTGR05BERRowView
    Public Sub New(ByVal parentRow As BV_VGARTGR05BERView.BV_VGARTGR05BERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERRowView), relation)
    End Sub

    '********Construction by BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow
    Public Sub New(ByVal parentRow As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow, ByVal relation As ObroFen.Data.ModelRelation)
        ' A row of this same type can be the parent, so a view of this class can be nested under
        ' one of its own rows through the given relation.
        MyBase.New(CType(parentRow, BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow), relation)
    End Sub
#End Region


#Region "Data Properties"
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            ' Returns True for every instance, with no check of the table or rows.
            Return True
        End Get
    End Property


#End Region

#Region "NewRow"

    '''<summary>
    ''' Factory method for creating BV_VGARTGR05BERRowView matching to innerRow. 
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The cast expects innerRow to be a BV_VGARTGR05BERRow, the type the table's NewRow
        ' creates. Any other row class raises InvalidCastException here, and Nothing passes
        ' through as Nothing.
        Return New BV_VGARTGR05BERRowView(Me, CType(innerRow, BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            ' This names the same class that NewRow above builds, so the reported type and the
            ' created objects agree.
            Return GetType(BV_VGARTGR05BERRowView)
        End Get
    End Property


#End Region

#Region "Table definition"

    ''' <summary>
    ''' This table is constructed under an ADRS table. It creates the rows, child tables and views
    ''' of this type.
    ''' </summary>
    Public Class BV_VGARTGR05BERTable
        Inherits BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable

#Region "Constructors"
        ''' <summary>
        ''' This constructor is protected and takes no parameters, so Clone can create an empty
        ''' instance without a parent table.
        ''' </summary>
        Protected Sub New()
        End Sub

        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New(CType(parentTable, BaseTypes.P6.ADRS.ADRSView.ADRSTable))
        End Sub
#End Region

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a new instance of this derived class rather than of the BaseTypes
            ' table.
            Return MyBase.InitClone(New BV_VGARTGR05BERTable)
        End Function

        Protected Overrides Sub CreateChildTables()
            ' Each child table is constructed with Me as its argument, and the local variables are
            ' not read afterwards, so any link to this table comes from those constructors.
            Dim vgartgr05ber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.VGARTGR05BERTable(Me)
            Dim abrcdber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.ABRCDBERTable(Me)
            Dim preisnlber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.PREISNLBERTable(Me)
            Dim hinwber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.HINWBERTable(Me)
            Dim p13landber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.P13LANDBERTable(Me)
            Dim p13secidber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.P13SECIDBERTable(Me)
            Dim gebonrber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.GEBONRBERTable(Me)
            Dim p13adrsfktber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.P13ADRSFKTBERTable(Me)
            Dim p13adrsnrber As New BaseTypes.P6.ADRS.BV_VGARTGR05BERView.P13ADRSNRBERTable(Me)
        End Sub


        '''<summary>
        ''' Factory method for creating BV_VGARTGR05BERView matching to parentRow. 
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' The checks below run from top to bottom, and the first type test that passes decides
            ' the constructor. For example, a BV_VGARTGR05BERRowView that matches no earlier test
            ' gives a nested view built with parentRelation.
            If parentRow Is Nothing Then Return New BV_VGARTGR05BERView(Me)
            '********Construction by ADRSView.ADRSRowView
            If TypeOf parentRow Is ADRSView.ADRSRowView Then Return New BV_VGARTGR05BERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            '********Construction by ADRSView.ADRSTable.ADRSRow
            If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then Return New BV_VGARTGR05BERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            '********Construction by BV_VGARTGR05BERView.BV_VGARTGR05BERRowView
            If TypeOf parentRow Is BV_VGARTGR05BERView.BV_VGARTGR05BERRowView Then Return New BV_VGARTGR05BERView(CType(parentRow, BV_VGARTGR05BERView.BV_VGARTGR05BERRowView), parentRelation)
            '********Construction by BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow
            If TypeOf parentRow Is BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow Then Return New BV_VGARTGR05BERView(CType(parentRow, BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow), parentRelation)

            ' Parent rows of any other class are handed to the base implementation unchanged.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The row is bound to this table before InitRow sees it, which yields the type that
            ' the view's NewRow casts to.
            Return MyBase.InitRow(New BV_VGARTGR05BERRow(Me))
        End Function


        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' This must stay in step with NewRow above, which creates BV_VGARTGR05BERRow.
                Return GetType(BV_VGARTGR05BERRow)
            End Get
        End Property


#Region "Rowtype specific field accessors"
        ''' <summary>
        ''' Adds no members. Its type is what the table's NewRow creates and what the view's NewRow
        ''' cast and the CreateView type test expect.
        ''' </summary>
        Public Class BV_VGARTGR05BERRow
            Inherits BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow

            Public Sub New(ByVal table As BV_VGARTGR05BERTable)
                MyBase.New(table)
            End Sub
        End Class
#End Region
    End Class


#End Region

#Region "RowView definition"
    Public Class BV_VGARTGR05BERRowView
        Inherits BaseTypes.P6.ADRS.BV_VGARTGR05BERView.BV_VGARTGR05BERRowView

        Public Sub New(ByVal container As BV_VGARTGR05BERView, ByVal innerRow As BV_VGARTGR05BERView.BV_VGARTGR05BERTable.BV_VGARTGR05BERRow)
            ' The container view and the single inner row it wraps are forwarded unchanged; the
            ' view's NewRow is the caller that supplies them.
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
